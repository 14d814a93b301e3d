' Handles the main menu's clicks, and keeps the menu buttons in step with the login office and
' with the screen that is open. Each feature button or menu item opens a hosted control, a modal
' dialog or an external program. Hosted screens first disable the menu buttons, then set
' currentFormID and hide WebBrowser, and usually the form too. SetUsableButton and
' SetNewUsableButton later re-enable buttons from the current login office and its user count. The
' shared manuaFlg field links the manual download to closing: ManualDownload clears it while it
' runs and sets it at the end, and the FormClosing handler waits until it is True. Download and
' update results from the managers are reported through lbl_NetStatus.
Imports System.Threading

Partial Public Class MenuForm
    Inherits System.Windows.Forms.Form
    Implements IUIObserver

#Region "送信準備ボタンクリック"
    ''' <summary>
    ''' Serves both the old-layout and the new-layout button. A combo index of -1 (nothing selected)
    ''' or 0 selects the old button set to disable, and any other index selects the new set. For
    ''' example, index 1 calls SetNewAllButtonEnabledFalse.
    ''' </summary>
    Private Sub btn_SoshinJyunbi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SoshinJyunbi.Click, btn_NewSoshinJyunbi.Click
        If (Me.icmb_MenuHyouji.SelectedIndex = -1 OrElse Me.icmb_MenuHyouji.SelectedIndex = 0) Then
            SetAllButtonEnabledFalse()
        Else
            SetNewAllButtonEnabledFalse()
        End If
        Dim con As New Controller.Menu.MenuController
        Try
            ' Any InvalidDataException raised in this outer block goes to the last handler below,
            ' which shows the message for its code and leaves.
            checkTimeLimit(btn_SoshinJyunbi)

            Me.Cursor = Cursors.WaitCursor
            ' Declared outside the inner Try and set to Nothing first, so both catch blocks can
            ' test whether the control was already added to Controls before removing it.
            Dim prepareControl As UI.Sender.SenderPrepareControl = Nothing
            Try
                prepareControl = New UI.Sender.SenderPrepareControl()
                ' If Show throws, the catches below undo the wait cursor and the disabled buttons,
                ' so the menu is usable again.
                prepareControl.Show(Me, commInfo, Me)
            Catch ex As Business.BusinessException
                Util.Logger.LogUtil.WriteLog(ex, Nothing)
                MessageBoxViewer.ShowWarningDialog(ex)
                Me.Cursor = Cursors.Default
                ' The preparation control is taken off if it was added, and currentFormID is
                ' reset, so the menu counts no screen as open.
                If Me.Controls.Contains(prepareControl) Then Me.Controls.Remove(prepareControl)
                currentFormID = FormID.None
                ' Both button sets are re-enabled, whichever one was disabled at the top.
                SetUsableButton()
                SetNewUsableButton()
                Exit Sub
            Catch ex As Exception
                Util.Logger.LogUtil.WriteLog(ex, Nothing)
                MessageBoxViewer.ShowErrorDialog(ex)
                Me.Cursor = Cursors.Default
                If Me.Controls.Contains(prepareControl) Then Me.Controls.Remove(prepareControl)
                currentFormID = FormID.None
                SetUsableButton()
                SetNewUsableButton()
                Exit Sub
            End Try
            Me.Cursor = Cursors.Default
            ' Reached only when Show succeeded. While currentFormID is PreSender,
            ' SetLoginOfficesData returns at once, because it refreshes only for None or Ledger.
            currentFormID = FormID.PreSender
            WebBrowser.Hide()
            Me.Hide()
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "電送発行クリック"
    ''' <summary>
    ''' Five controls, including two labels, share this handler. The external program is started
    ''' only when ApplicationInfo reports it as installed.
    ''' </summary>
    Private Sub btn_Denso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Denso.Click, btn_NewDenso.Click, lbl_newSinsa_Denso.Click, btn_NewShinsaKekkaJyusin.Click, lbl_NewSousin_Denso.Click
        Dim appInfo As Util.Info.ApplicationInfo = Util.Info.ApplicationInfo.GetInstance()
        If appInfo.IsInstalledDenso() Then
            ' currentFormID is set before the launch. If the launch fails, ExecuteDenso shows its
            ' own message and calls UpdateMenu.
            currentFormID = FormID.Denso
            ExecuteDenso(appInfo.GetDensoAppFilePath())
        Else
            MessageBoxViewer.ShowDialog("WKN024")
        End If
    End Sub
#End Region

#Region "審査結果受信クリック"
    ''' <summary>
    ''' No inner Try here, unlike the send-preparation handler. An exception other than
    ''' InvalidDataException from Show leaves this handler, and the buttons are not yet disabled at
    ''' that point.
    ''' </summary>
    Private Sub btn_ShinsaKekka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ShinsaKekka.Click, lbl_NewSinsa_Henrei.Click, btn_NewShinsaKekka.Click
        Dim MenuController As New Controller.Menu.MenuController
        Try
            checkTimeLimit(btn_ShinsaKekka)

            Me.Cursor = Cursors.WaitCursor
            Dim outcomePrint As UI.ExaminationOutcomePrint.ExaminationOutcomePrintControl = New UI.ExaminationOutcomePrint.ExaminationOutcomePrintControl
            outcomePrint.Show(Me)
            Me.Cursor = Cursors.Default

            ' Only the old-layout button is highlighted, even when a new-layout control raised the
            ' click. SetUsableButton later resets the colour to white.
            btn_ShinsaKekka.BackColor = SelectedBtnBackColor
            If (Me.icmb_MenuHyouji.SelectedIndex = -1 OrElse Me.icmb_MenuHyouji.SelectedIndex = 0) Then
                SetAllButtonEnabledFalse()
            Else
                SetNewAllButtonEnabledFalse()
            End If
            currentFormID = FormID.Print
            WebBrowser.Hide()
            Me.Hide()
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "マスタークリック"
    Private Sub btn_Master_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Master.Click, btn_NewMaster.Click
        Dim MenuController As New Controller.Menu.MenuController
        Try
            checkTimeLimit(btn_Master)

            ' The master menu is modal. A Cancel result leaves the menu state unchanged.
            Dim masterForm As New MasterMenuForm()
            Dim dgRes As DialogResult
            dgRes = masterForm.ShowDialog(Me)
            ' Any result other than Cancel counts the master screen as open. Only WebBrowser is
            ' hidden here; the menu form itself stays visible.
            If dgRes <> Windows.Forms.DialogResult.Cancel Then
                btn_Master.BackColor = SelectedBtnBackColor
                If (Me.icmb_MenuHyouji.SelectedIndex = -1 OrElse Me.icmb_MenuHyouji.SelectedIndex = 0) Then
                    SetAllButtonEnabledFalse()
                Else
                    SetNewAllButtonEnabledFalse()
                End If
                currentFormID = FormID.Master
                WebBrowser.Hide()
            End If
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "台帳クリック"
    ''' <summary>
    ''' Unlike the master handler, no checkTimeLimit call comes first. Choosing Ledger keeps
    ''' SetLoginOfficesData active, because that method refreshes for None or Ledger.
    ''' </summary>
    Private Sub btn_Daicho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Daicho.Click, btn_NewDaicho.Click
        Dim daichoFrom As DaichoMenuForm = New DaichoMenuForm
        Dim dgRes As DialogResult
        dgRes = daichoFrom.ShowDialog(Me)

        If dgRes <> Windows.Forms.DialogResult.Cancel Then
            btn_Daicho.BackColor = SelectedBtnBackColor
            If (Me.icmb_MenuHyouji.SelectedIndex = -1 OrElse Me.icmb_MenuHyouji.SelectedIndex = 0) Then
                SetAllButtonEnabledFalse()
            Else
                SetNewAllButtonEnabledFalse()
            End If
            currentFormID = FormID.Ledger
            WebBrowser.Hide()
        End If
    End Sub
#End Region

#Region "バージョン情報クリック"
    Private Sub mnu_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Version.Click
        Dim frm As VersionForm = New VersionForm
        ' Shown modally with this form as owner, then disposed as soon as the dialog returns.
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub
#End Region

#Region "パスワード変更クリック"
    Private Sub mnu_ChangePassWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ChangePassWord.Click
        Dim frm As ChangePassWordForm = New ChangePassWordForm
        frm.ShowDialog(Me)
        ' Under Mono a dialog with an owner left to the finalizer lays out its owner from the
        ' finalizer thread and crashes, so each dialog with text boxes is disposed at once.
        frm.Dispose()
    End Sub
#End Region

#Region "宛先変更クリック"
    ''' <summary>
    ''' 宛先変更を選択した場合、事業所選択画面を表示する
    ''' </summary>
    Private Sub mnu_ChangeUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ChangeUser.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frm As SelectJigyosyoForm = New SelectJigyosyoForm
        Dim dgRes As DialogResult
        dgRes = frm.ShowDialog(Me)
        ' dgRes already holds the result, so the dialog can be disposed before the result is
        ' tested.
        frm.Dispose()

        ' Only OK refreshes. UpdateTitle runs first because it calls SetLoginOffice with the last
        ' login number. The combo selection and both button sets then read that current office.
        If dgRes = Windows.Forms.DialogResult.OK Then
            UpdateTitle()
            ' Returns at once unless currentFormID is None or Ledger, so the office combo is not
            ' rebuilt while another screen is open.
            SetLoginOfficesData()
            SetUsableButton()

            SetNewLoginOffice()
            SetNewUsableButton()
        End If
    End Sub
#End Region

#Region "マスタメニュー　公費マスタクリック"
    Private Sub mnu_Kouhi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Kouhi.Click
        Me.Cursor = Cursors.WaitCursor
        Dim formUI As New UI.Master.PublicExpenseMasterControl
        formUI.Show(Me)
        ' Moves focus forward from the office combo, stopping only at tab stops, entering nested
        ' controls and wrapping around.
        Me.SelectNextControl(Me.icmb_LoginOffice, True, True, True, True)
        Me.Cursor = Cursors.Default
        ' Only the old-layout set is disabled here. The button handlers check icmb_MenuHyouji, but
        ' these menu handlers do not.
        SetAllButtonEnabledFalse()
        currentFormID = FormID.Master
        WebBrowser.Hide()
        Me.Hide()
    End Sub
#End Region

#Region "マスタメニュー　助成費マスタクリック"
    ''' <summary>
    ''' Follows the same steps as the public-expense master item, except that currentFormID becomes
    ''' Joseihi.
    ''' </summary>
    Private Sub mnu_Joseihi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Joseihi.Click
        Me.Cursor = Cursors.WaitCursor
        Dim formUI As New UI.Promotion.JoseihiControl
        formUI.Show(Me)
        Me.SelectNextControl(Me.icmb_LoginOffice, True, True, True, True)
        Me.Cursor = Cursors.Default
        SetAllButtonEnabledFalse()
        currentFormID = FormID.Joseihi
        WebBrowser.Hide()
        Me.Hide()
    End Sub
#End Region

#Region "マスタメニュー　ケアプランマスタ選択クリック"
    ''' <summary>
    ''' Same steps again with FormID.CarePlan. Here the cursor is restored before focus is moved.
    ''' </summary>
    Private Sub mnu_CarePlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_CarePlan.Click
        Me.Cursor = Cursors.WaitCursor
        Dim formUI As New UI.CarePlan.CarePlanControl
        formUI.Show(Me)
        Me.Cursor = Cursors.Default
        Me.SelectNextControl(Me.icmb_LoginOffice, True, True, True, True)
        SetAllButtonEnabledFalse()
        currentFormID = FormID.CarePlan
        WebBrowser.Hide()
        Me.Hide()
    End Sub
#End Region

#Region "終了クリック"
    Private Sub mnu_Term_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Term.Click
        ' Closing raises FormClosing, so MenuForm_Closing can still cancel the close through
        ' IMenuClosingHandler controls.
        Me.Close()
    End Sub
#End Region

#Region "サポートクリック"
    Private Sub mnu_Suport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Suport.Click, btn_NewSupport.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frm As SupportForm = New SupportForm
        ' Modal with this form as owner, and disposed once it returns.
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub
#End Region

#Region "送信ファイル合併クリック"
    Private Sub mnu_FileMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_FileMerge.Click

        Dim frm As UI.Sender.SenderFileMergeForm = New UI.Sender.SenderFileMergeForm
        ' Shown without an owner, unlike the other dialogs in this file.
        frm.ShowDialog()
        frm.Dispose()
    End Sub
#End Region

#Region "データ保存クリック"
    Private Sub mnu_BackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_BackUp.Click, btn_NewBackup.Click

        Me.Cursor = Cursors.WaitCursor

        Dim backupForm As UI.Maintenance.BackupRestoreForm = New UI.Maintenance.BackupRestoreForm()
        ' The same form class serves both backup and restore. The entry point called decides which
        ' one runs.
        backupForm.ShowBackupDialog(Me)
        backupForm.Dispose()

    End Sub
#End Region

#Region "復元クリック"
    Private Sub mnu_Restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Restore.Click, btn_NewRestore.Click

        Me.Cursor = Cursors.WaitCursor

        Dim backupForm As UI.Maintenance.BackupRestoreForm = New UI.Maintenance.BackupRestoreForm()
        ' Restore uses its own entry point on a new BackupRestoreForm, which is disposed once that
        ' call returns.
        backupForm.ShowRestoreDialog(Me)
        backupForm.Dispose()

    End Sub
#End Region

#Region "MDB更新クリック"
    Private Sub mnu_MDBUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_MDBUpdate.Click

        Dim frm As MDBUpdateForm = New MDBUpdateForm

        frm.ShowDialog(Me, False) 'コンバートをしたくない場合にはこちらを実施してください
        frm.Dispose()

    End Sub
    ''' <summary>
    ''' Stores the conversion result in the convertResult field instead of returning it. Exceptions
    ''' from ConvertMDB leave this method.
    ''' </summary>
    Private Sub Convert()
        Dim menuController As New Controller.Menu.MenuController
        convertResult = menuController.ConvertMDB()
    End Sub
    ''' <summary>
    ''' Any exception is caught and kept in optimizeError, so the caller checks that field after the
    ''' call instead of catching.
    ''' </summary>
    Private Sub Optimize()
        Try
            Dim menuController As New Controller.Menu.MenuController
            menuController.OptimizeMDB()
        Catch ex As Exception
            optimizeError = ex
        End Try
    End Sub
#End Region

#Region "マニュアルダウンロード"
    Private Sub ManualDownload()
        Dim manualDown As KDS_BL_MANUALDOWNLOAD.ManualDownloadManager
        manualDown = New KDS_BL_MANUALDOWNLOAD.ManualDownloadManager
        Dim intFlag As Integer
        intFlag = 0
        ' False marks a download in progress. The closing handler waits in a loop until this
        ' becomes True again.
        manuaFlg = False
        ' Both update menu items are disabled, and the caption shows that a download is running,
        ' so neither update can start during it.
        mnu_ProUpdate.Enabled = False
        mnu_MaryuauUpdate.Enabled = False
        mnu_MaryuauUpdate.Text = "マニュアル更新(&A)  ダウンロード中..."
        ' Only the results -1 and -2 change the label. Any other value leaves lbl_NetStatus as it
        ' was.
        intFlag = manualDown.ManualDownload(2, 0)
        'ダウンロード失敗時は、ネット環境が不安定の旨を画面に表示する。
        If lbl_NetStatus.Visible = False Then
            ' Result -1 is shown as a warning (red on yellow, 42 high, bold). Result -2 is shown
            ' as a notice (black on white, 28 high, regular).
            If intFlag = -1 Then
                Dim messageResource As Util.Resource.UIMessage
                messageResource = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("WK0004")
                lbl_NetStatus.Text = messageResource.GetMessage
                lbl_NetStatus.ForeColor = Color.Red
                lbl_NetStatus.BackColor = Color.Yellow
                lbl_NetStatus.Height = 42
                lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Bold)
                lbl_NetStatus.Visible = True
            ElseIf intFlag = -2 Then
                Dim messageResource As Util.Resource.UIMessage
                messageResource = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("IK0002")
                lbl_NetStatus.Text = messageResource.GetMessage
                lbl_NetStatus.ForeColor = Color.Black
                lbl_NetStatus.BackColor = Color.White
                lbl_NetStatus.Height = 28
                lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
                lbl_NetStatus.Visible = True
            End If
        End If
        ' The menu is restored before manuaFlg is set, so a waiting close continues only after the
        ' items are usable again.
        mnu_ProUpdate.Enabled = True
        mnu_MaryuauUpdate.Enabled = True
        mnu_MaryuauUpdate.Text = "マニュアル更新(&A)"
        manuaFlg = True
    End Sub
#End Region

#Region "事業所設定の値をコンボボックスにセットする"
    ''' <summary>
    ''' 事業所設定の値をコンボボックスにセットする
    ''' </summary>
    Private Sub SetLoginOfficesData()

        ' 現状画面以外では本メソッドを呼ばないため、
        '　アクティブなコントロールが画面に設定されてなければ何もせず
        If currentFormID <> FormID.None AndAlso currentFormID <> FormID.Ledger Then
            Return
        End If

        '　アクティブなコントロールが一覧の場合

        'データをクリア
        icmb_LoginOffice.Clear()

        ' 事業者リスト取得
        Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController
        ' Offices the current user can log in to, in the order the controller returns them. The
        ' index i in the loop below links each item to its Office object.
        Dim offices As IList = menuController.GetCanLoginOffices()

        ' 事業所があればデータを設定する

        For i As Integer = 0 To offices.Count - 1
            Dim office As Business.Ledger.MOffice.TO.Office = offices.Item(i)
            ' The item text is the office number, two full-width spaces, then the name. SubItems
            ' keeps the Office object under the same index, so SelectCurrentLoginOffice can match
            ' by office number.
            Me.icmb_LoginOffice.Items.Add(office.GetOfficeNo + "　　" + office.GetOfficeName)
            Me.icmb_LoginOffice.SubItems.Add(i, office)
        Next

        'ドロップダウンの幅を"事業所名"一番長い項目に合わせる。
        Dim maxString As Integer = 0
        ' The width grows only when a name is longer than any seen so far, so the last width set
        ' fits the longest name. For example, a 10-character name gives (10 + 1) * 14 + 70 = 224.
        ' With no offices the width is not changed.
        For i As Integer = 0 To offices.Count - 1
            Dim office As Business.Ledger.MOffice.TO.Office = offices.Item(i)
            If office.GetOfficeName.Length > maxString Then
                Me.icmb_LoginOffice.DropDownWidth = (office.GetOfficeName.Length + 1) * 14 + 70
                maxString = office.GetOfficeName.Length
            End If
        Next

        '現在の事業所を選択する
        SelectCurrentLoginOffice()

    End Sub

    ''' <summary>
    ''' 現在ログインしている事業所をコンボボックスの事業所リストより選択する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectCurrentLoginOffice()

        Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController
        ' May return Nothing. In that case no item is selected.
        Dim loginOffice As Business.Ledger.MOffice.TO.Office = menuController.GetCurrentLoginOffice

        If (loginOffice Is Nothing) = False Then
            For i As Integer = 0 To Me.icmb_LoginOffice.Items.Count - 1
                ' Compares office numbers, not object identity, and selects the first match.
                ' DirectCast requires every SubItem to be an Office.
                If DirectCast(icmb_LoginOffice.SubItems(i), Business.Ledger.MOffice.TO.Office).GetOfficeNo.Equals(loginOffice.GetOfficeNo) = True Then
                    Me.icmb_LoginOffice.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' ログインしている事業所名を変更した事業所に変更する
    ''' </summary>
    Private Sub UpdateTitle()
        Dim appInfo As Util.Info.ApplicationInfo = Util.Info.ApplicationInfo.GetInstance
        Dim lastLoginNo As String = appInfo.GetLastLoginNo
        'ログインできる事業所がない場合、既定のメッセージをセットする
        If lastLoginNo Is Nothing OrElse lastLoginNo.Equals(String.Empty) Then
            Me.Text = "簡易入力ソフト　　<事業所が設定されていません>"
            Return
        End If

        '事業所がない場合、既定のメッセージをセットする
        Dim office As Business.Ledger.MOffice.TO.Office = Nothing
        Try
            Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController
            ' SetLoginOffice makes this number the controller's current office, and
            ' GetCurrentLoginOffice then reads it back. A BusinessException leaves office as
            ' Nothing.
            menuController.SetLoginOffice(lastLoginNo)
            office = menuController.GetCurrentLoginOffice
        Catch ex As Business.BusinessException
            '事業所がなくても後続の処理は行うので握りつぶし
        End Try
        ' With no office found, the title falls back to the same default text as for an empty
        ' login number.
        If office Is Nothing Then
            Me.Text = "簡易入力ソフト　　<事業所が設定されていません>"
            Return
        End If

        '事業所名をセット
        Me.Text = "簡易入力ソフト　　" & office.GetOfficeNo & "：" & office.GetOfficeName

    End Sub
#End Region

#Region "電送発行実行"
    ''' <summary>
    '''  電送発行を実行します
    ''' </summary>
    ''' <param name="densoAppPath">電送ソフトの実行ファイルパス</param>
    ''' <remarks></remarks>
    Private Sub ExecuteDenso(ByVal densoAppPath As String)
        Try
            ' Process.Start returns Nothing when it starts no new process. The property access
            ' then throws, and that exception also lands in the catch below.
            System.Diagnostics.Process.Start(densoAppPath).EnableRaisingEvents = True
        Catch ex As Exception
            Util.Logger.LogUtil.WriteLog(ex, densoAppPath)
            MessageBoxViewer.ShowDialog("EKE001")
            ' Runs after the error message. The click handler had already set currentFormID to
            ' Denso before calling this method.
            Me.UpdateMenu()
            Exit Sub
        End Try
    End Sub
#End Region

#Region "全てボタンを使用不可能にする"
    ''' <summary>
    ''' 起動時に全てのボタンを使用不可能でセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetAllButtonEnabledFalse()
        ' Disables the office combo, eight buttons and the tool menu. The notice labels and the
        ' other menu items are left as they are.
        Me.icmb_LoginOffice.Enabled = False
        Me.btn_SeikyuMeisai.Enabled = False
        Me.btn_KyufuKanri.Enabled = False
        Me.btn_Saishinsa.Enabled = False
        Me.btn_SoshinJyunbi.Enabled = False
        Me.btn_ShinsaKekka.Enabled = False
        Me.btn_Denso.Enabled = False
        Me.btn_Master.Enabled = False
        Me.btn_Daicho.Enabled = False
        Me.mnu_Tool.Enabled = False
    End Sub
#End Region

#Region "使用可能なボタンを使用可能とする"
    ''' <summary>
    ''' 使用可能なボタンを使用可能とする
    ''' </summary>
    ''' <remarks>クリック時データベースからデータの再取得を行う</remarks>
    Private Sub SetUsableButton()
        ' A white background clears any SelectedBtnBackColor highlight left by a click handler.
        SetAllButtonBackGround(Color.White)
        Me.icmb_LoginOffice.Enabled = True
        Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController
        Dim office As Business.Ledger.MOffice.TO.Office = Nothing
        Try
            ' A BusinessException is shown, and the method continues with office Nothing, which
            ' takes the no-office branch below.
            office = menuController.GetCurrentLoginOffice
        Catch ex As Business.BusinessException
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
        '2011/04/11 制限マスタ＆台帳使用制限 追加 START
        menuController.GetLimitMasterUse()
        menuController.GetLimitOfficeLedgerUse()
        menuController.GetLimitInsuranceLedgerUse()
        '2011/04/11 制限マスタ＆台帳使用制限 追加 END

        If office Is Nothing Then

            ' With no login office, the six work buttons are disabled and their notice labels
            ' shown. Master and ledger stay enabled.
            btn_SeikyuMeisai.Enabled = False
            btn_KyufuKanri.Enabled = False
            btn_Saishinsa.Enabled = False
            btn_SoshinJyunbi.Enabled = False
            btn_Denso.Enabled = False
            btn_ShinsaKekka.Enabled = False
            lbl_SeikyuMeisai.Visible = True
            lbl_KyufuKanri.Visible = True
            lbl_Saishinsa.Visible = True
            lbl_SoshinJyunbi.Visible = True
            lbl_Denso.Visible = True
            lbl_ShinsaKekka.Visible = True
            btn_Master.Enabled = True
            btn_Daicho.Enabled = True
            mnu_FileMerge.Enabled = False
            mnu_CarePlan.Enabled = False
            mnu_Saishinsa.Enabled = False
            mnu_Joseihi.Enabled = False

        Else

            'ログイン事業所が登録されている場合は1件以上の契約情報が存在するはず
            Dim userCount As Integer = menuController.GetUserCount

            '有効なログインができている場合
            If office.GetOfficeKind.Equals("1") = True Then
                'マスタ管理で開いた場合は支給管理メニューは無効とする
                'ひとつでもあらたにサービスが存在している場合は支給管理を使用不可能にする
                Dim result As Boolean = False
                ' result ends True only if every service code is one of the three listed. The
                ' first other code sets False and stops the loop. For example, "43" and "AF" give
                ' True, and "43" then "11" give False. With no services the loop does not run and
                ' result stays False.
                For i As Integer = 0 To office.GetOfficeServices.Count - 1
                    Dim officeService As Business.Ledger.MOffice.TO.OfficeService = office.GetOfficeServices(i)
                    Dim serviceCode As String = officeService.GetServiceKindCode
                    If serviceCode = "43" OrElse
                       serviceCode = "46" OrElse
                       serviceCode = "AF" Then
                        result = True
                    Else
                        result = False
                        Exit For
                    End If
                Next
                If result Then
                    btn_SeikyuMeisai.Enabled = False
                    lbl_SeikyuMeisai.Visible = True
                Else
                    ' With userCount 0 the button is disabled and its label shown. With 1 or more,
                    ' the reverse.
                    btn_SeikyuMeisai.Enabled = userCount > 0
                    lbl_SeikyuMeisai.Visible = userCount <= 0
                End If
                btn_Saishinsa.Enabled = (userCount > 0)
                btn_KyufuKanri.Enabled = office.CanBenefitService AndAlso userCount > 0
                btn_SoshinJyunbi.Enabled = (userCount > 0) '事業所が常に1件になる前提で、１件以上のユーザが登録されていれば送信準備を行えるとする。
                lbl_Saishinsa.Visible = (userCount <= 0)
                lbl_KyufuKanri.Visible = Not (office.CanBenefitService AndAlso userCount > 0)
                lbl_SoshinJyunbi.Visible = (userCount <= 0)                                '事業所が常に1件になる前提で、１件以上のユーザが登録されていれば送信準備を行えるとする。
                mnu_FileMerge.Enabled = office.CanBenefitService AndAlso userCount > 0
                '20140108 ケアプランマスタ制御追加
                mnu_CarePlan.Enabled = menuController.IsLoadedCarePlan()
                mnu_Saishinsa.Enabled = (userCount > 0)   '審査用リスト帳票

                '20140108 助成費マスタ制御追加
                mnu_Joseihi.Enabled = office.IsSocialWelfareReduction()
                SetHtml(False)
            ElseIf office.GetOfficeKind.Equals("2") = True Then
                ' Office kind "2" disables the four user-based buttons and the four menus whatever
                ' userCount is. A kind other than "1" or "2" leaves them as they were before this
                ' call.
                btn_SeikyuMeisai.Enabled = False
                btn_Saishinsa.Enabled = False
                btn_KyufuKanri.Enabled = False
                btn_SoshinJyunbi.Enabled = False
                lbl_SeikyuMeisai.Visible = True
                lbl_Saishinsa.Visible = True
                lbl_KyufuKanri.Visible = True
                lbl_SoshinJyunbi.Visible = True

                mnu_FileMerge.Enabled = False
                mnu_CarePlan.Enabled = False
                mnu_Saishinsa.Enabled = False
                mnu_Joseihi.Enabled = False
                SetHtml(False)
            End If
            ' For any existing office these four buttons are enabled and their labels hidden,
            ' whatever the office kind.
            btn_Denso.Enabled = True
            btn_ShinsaKekka.Enabled = True
            btn_Master.Enabled = True
            btn_Daicho.Enabled = True
            lbl_Denso.Visible = False
            lbl_ShinsaKekka.Visible = False
        End If
        ' Checked on every call, so the MDB update menu follows whether the update file currently
        ' exists.
        mnu_MDBUpdate.Enabled = Me.IsExistUpdateFile()
        mnu_Tool.Enabled = True
        mnu_Help.Enabled = True
    End Sub

    ''' <summary>
    ''' Covers the office combo and eight buttons. Labels and menus are not recoloured.
    ''' </summary>
    Private Sub SetAllButtonBackGround(ByVal color As Color)
        Me.icmb_LoginOffice.BackColor = color
        Me.btn_SeikyuMeisai.BackColor = color
        Me.btn_KyufuKanri.BackColor = color
        Me.btn_Saishinsa.BackColor = color
        Me.btn_SoshinJyunbi.BackColor = color
        Me.btn_ShinsaKekka.BackColor = color
        Me.btn_Daicho.BackColor = color
        Me.btn_Denso.BackColor = color
        Me.btn_Master.BackColor = color
    End Sub

    Private Function IsExistUpdateFile() As Boolean
        ' The directory is joined to the file name without adding a separator, so
        ' GetUpdateDirectory must already end with one.
        Dim updateFilePath As String = Util.Info.ApplicationInfo.GetInstance().GetUpdateDirectory + "Kaigo_L_Update.xml"
        Return System.IO.File.Exists(updateFilePath)
    End Function


#End Region

    Private Sub MenuForm_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '終了可能なら自動バックアップを行ってからアプリケーションを終了する

        Dim myCtl As Control

        'IMenuClosingHandler実装オブジェクトを通じて
        '各フォームの処理をフックする
        '閉じることが決定された段階では、一切Writeを行わない。勿論自動バックアップも行わない。
        '閉じるかどうかをフックによって取得する + そうすると補正処理をフックで差し込めるという利点が出来る
        For Each myCtl In Me.Controls
            ' Each direct child control that implements IMenuClosingHandler gets the same event
            ' arguments and may set e.Cancel. The loop does not stop after a cancel, so every
            ' handler runs.
            If TypeOf myCtl Is IMenuClosingHandler Then
                CType(myCtl, IMenuClosingHandler).DoHandle(e)
            End If
        Next myCtl

        ' Backup, the download wait and the exit happen only when no handler cancelled.
        If e.Cancel = False Then

            'クローズ時はバックアップの確認を行う
            '(ModuleMain.SaveFile.Kaigo_LドキュメントフォルダProファイルが存在しなかれば作成を行う)
            '20140120 サービス停止時は終了確認ダイアログを表示すべきではないため仕様変更。
            If e.CloseReason <> CloseReason.ApplicationExitCall Then
                Dim frm As AutoBackupForm = New AutoBackupForm
                ' Shown without an owner and waited on modally before the download check.
                frm.ShowDialog()
            End If

            Dim waitingEndForm As New WatingEndForm
            If manuaFlg = False Then
                waitingEndForm.Show()
                ' Lets the waiting form paint before the UI thread is blocked by the loop below.
                Application.DoEvents()
                ' The loop blocks the UI thread in one-second sleeps. It ends only when manuaFlg
                ' is set True from another thread, as ManualDownload does when it finishes.
                While manuaFlg = False
                    Thread.Sleep(1000)
                End While
                waitingEndForm.Close()
            End If

            'すべてのフォームを閉じる(Application.Exit から来たときは終了処理の途中なので呼び直さない)
            If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
        End If

    End Sub
    ''' <summary>
    ''' Reruns the three limit queries, in a different order from SetUsableButton, then calls
    ''' SetHtml(False).
    ''' </summary>
    Private Sub ChangeHtml()
        Dim menuController As New Controller.Menu.MenuController
        Dim ledgerController As New Controller.Menu.LedgerMenuController
        menuController.GetLimitOfficeLedgerUse()
        menuController.GetLimitMasterUse()
        menuController.GetLimitInsuranceLedgerUse()
        SetHtml(False)
    End Sub
    ''' <summary>
    ''' 試用期間中のマスタバックアップ可能回数判定
    ''' </summary>
    ''' <param name="sender">制限期間才だった場合、Focusを外すコントロール（フォームのデフォルトボタン）</param>
    ''' <remarks></remarks>
    Public Sub checkTimeLimit(ByVal sender As System.Windows.Forms.Button)
        ' Control always returns to the caller, so the screen the caller opens next opens
        ' whichever notice is shown.
        Dim menuController As New Controller.Menu.MenuController
        Dim args(0) As String
        ' The date from GetTsdYmd, converted to Japanese date form, fills the single argument of
        ' both trial messages.
        args(0) = Util.DateUtil.ToJapaneseDate(menuController.GetTsdYmd())
        Dim result As Integer = menuController.DoTimeLimitCheck()

        ' A result of 0 shows IKI019, a positive result shows IKI020, and -2 shows the caution
        ' form. Any other negative value shows nothing.
        If result = 0 Then
            '試用期間内

            Me.ActiveControl = Nothing
            ' Focus is cleared before the dialog. It returns to sender only on OK, or only on
            ' Cancel for the caution form. sender may be Nothing.
            If MessageBoxViewer.ShowDialog("IKI019", args) = DialogResult.OK Then
                If Not IsNothing(sender) Then
                    Me.ActiveControl = sender
                End If
            End If
        ElseIf result > 0 Then
            '試用期間終了済
            Me.ActiveControl = Nothing
            If MessageBoxViewer.ShowDialog("IKI020", args) = DialogResult.OK Then
                If Not IsNothing(sender) Then
                    Me.ActiveControl = sender
                End If
            End If
        ElseIf result = -2 Then
            'マスタバックアップとリストア以外
            Me.ActiveControl = Nothing
            ' The caution form is a field reused across calls, not a new instance.
            If trialMasterDataLimitCautionForm.ShowDialog(Me) = DialogResult.Cancel Then
                If Not IsNothing(sender) Then
                    Me.ActiveControl = sender
                End If
            End If
        End If
    End Sub
    Private Sub mnu_ProUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ProUpdate.Click
        Dim UpdateF As KDS_BL_UPDATEFILEDOWNLOAD.UpdateFileDownloadManager
        UpdateF = New KDS_BL_UPDATEFILEDOWNLOAD.UpdateFileDownloadManager
        Dim intFlag As Integer
        intFlag = 0
        ' Hidden first, so an earlier message does not stay up when the result is neither -1 nor
        ' 1.
        lbl_NetStatus.Visible = False
        intFlag = UpdateF.UpdateFileDownload(2, 9)
        If intFlag = -1 Then       'ダウンロードに失敗した時表示（見つからない）
            Dim messageResource As Util.Resource.UIMessage = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("WK0002")
            lbl_NetStatus.Text = messageResource.GetMessage
            lbl_NetStatus.ForeColor = Color.Red
            lbl_NetStatus.BackColor = Color.Yellow
            lbl_NetStatus.Height = 42
            lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Bold)
            lbl_NetStatus.Visible = True
        Else
            If intFlag = 1 Then
                lbl_NetStatus.Visible = False
                ProUpdate()
                ' Application.Exit raises FormClosing with ApplicationExitCall. That close skips
                ' the backup dialog and the second Exit, but still waits for any running manual
                ' download.
                Application.Exit()   '終了する
            End If
        End If
    End Sub
    ''' <summary>
    ''' マニュアルダウンロード（メニューから強制ダウンロード時用処理メソッド） 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnu_MaryuauUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_MaryuauUpdate.Click
        Dim manualDown As KDS_BL_MANUALDOWNLOAD.ManualDownloadManager
        manualDown = New KDS_BL_MANUALDOWNLOAD.ManualDownloadManager
        Dim intFlag As Integer
        intFlag = 0
        ' Unlike ManualDownload, this does not touch manuaFlg or the menu items, and it shows the
        ' result even when the label is already visible.
        intFlag = manualDown.ManualDownload(2, 9)
        If intFlag = -1 Then
            Dim messageResource As Util.Resource.UIMessage
            messageResource = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("WK0004")
            lbl_NetStatus.Text = messageResource.GetMessage
            lbl_NetStatus.ForeColor = Color.Red
            lbl_NetStatus.BackColor = Color.Yellow
            lbl_NetStatus.Height = 42
            lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Bold)
            lbl_NetStatus.Visible = True
        ElseIf intFlag = -2 Then
            Dim messageResource As Util.Resource.UIMessage
            messageResource = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("IK0002")
            lbl_NetStatus.Text = messageResource.GetMessage
            lbl_NetStatus.ForeColor = Color.Black
            lbl_NetStatus.BackColor = Color.White
            lbl_NetStatus.Height = 28
            lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
            lbl_NetStatus.Visible = True
        Else
            ' Any result other than -1 or -2 hides the label, clearing an earlier message.
            lbl_NetStatus.Visible = False
        End If
    End Sub

    ''' <summary>
    '''  自動通知
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnu_DownLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_DownLoad.Click
        Dim appInfo As Util.Info.ApplicationInfo = Util.Info.ApplicationInfo.GetInstance
        ' The setting is stored as the strings "true" and "false", which ProUpdateCheck reads
        ' back.
        If mnu_DownLoad.Checked = True Then
            mnu_DownLoad.Checked = False
            appInfo.SetDownload("false")
        Else
            mnu_DownLoad.Checked = True
            appInfo.SetDownload("true")
        End If
    End Sub

    ''' \brief    <ja>制度更新ファイルの自動DL</ja>
    ''' <summary>
    ''' <en>制度更新ファイルの自動DL</en>
    ''' </summary>
    ''' <returns><ja>制度更新完了時：1、失敗時：0</ja></returns>
    ''' <remarks></remarks>
    Public Function ProUpdateCheck() As Integer
        Dim intStart As Integer = 0                  '更新終了判断用。
        Dim appInfo As Util.Info.ApplicationInfo = Util.Info.ApplicationInfo.GetInstance
        '初期値セット
        If String.Empty.Equals(appInfo.Getdownload) OrElse "TRUE".Equals(appInfo.Getdownload.ToUpper) Then
            mnu_DownLoad.Checked = True
        Else
            mnu_DownLoad.Checked = False
        End If
        '制度更新確認と通知処理
        If mnu_DownLoad.Checked = True Then
            Dim UpdateF As KDS_BL_UPDATEFILEDOWNLOAD.UpdateFileDownloadManager
            UpdateF = New KDS_BL_UPDATEFILEDOWNLOAD.UpdateFileDownloadManager
            Dim intFlag As Integer = 0
            ' -1 shows the warning and returns 0. 1 starts the update and returns 1. Any other
            ' value returns 0 and leaves the label unchanged.
            intFlag = UpdateF.UpdateFileDownload(2, 2)
            If intFlag = -1 Then
                Dim messageResource As Util.Resource.UIMessage = Util.Resource.UIMessageResource.GetInstance.GetUIMessage2("WK0002")
                lbl_NetStatus.Text = messageResource.GetMessage
                lbl_NetStatus.ForeColor = Color.Red
                lbl_NetStatus.BackColor = Color.Yellow
                lbl_NetStatus.Height = 42
                lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Bold)
                lbl_NetStatus.Visible = True
            ElseIf intFlag = 1 Then
                ProUpdate()
                intStart = 1   '制度更新完了判断用
            End If
        End If
        Return intStart
    End Function

    Private Sub ProUpdate()
        Dim sFileName As String = String.Empty
        Dim appInfo As Util.Info.ApplicationInfo = Util.Info.ApplicationInfo.GetInstance
        ' Shell starts the downloaded file from the Download folder under GetKaigoPath and returns
        ' at once, without waiting for it. The process id it returns is not used.
        Shell(appInfo.GetKaigoPath & "\Download\" & appInfo.GetSkaigo80File)  '決済ファイル起動
    End Sub
    ''' <summary>Q&amp;A表示</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnu_QandA_Click(sender As Object, e As EventArgs) Handles mnu_QandA.Click

        Dim dao As New KDS_DL_QA.QADao
        Dim result As KDS_DL_RESULTINFO.DataSourceResultInfoEntity
        Dim errorMessage As String = String.Empty

        'ブラウザにてQAのHPを表示
        result = dao.QAOpen(2)

        If result.Result = False Then

            ' Builds "[code]", a line break, then the message. The Replace also turns any
            ' {NewLine} inside ErrorMessage into a real line break.
            errorMessage = "[" & result.ErrorCode & "]" & "{NewLine}" & result.ErrorMessage
            errorMessage = errorMessage.Replace("{NewLine}", Environment.NewLine)
            ' The dialog type follows the first letter of the code. A code starting with any other
            ' letter shows no dialog.
            If result.ErrorCode.StartsWith("W") Then
                'Wの場合WARNING出力
                MessageBoxViewer.ShowWarningDialog((New System.Exception(errorMessage)))
            ElseIf result.ErrorCode.StartsWith("Q") Then
                'Qの場合QUESTIONは出力しない。QA処理は中断する。
                MessageBoxViewer.ShowConfirmDialog((New System.Exception(errorMessage)))
            ElseIf result.ErrorCode.StartsWith("I") Then
                'Iの場合INFOMATIONは出力しない。QA処理は中断する。
                MessageBoxViewer.ShowInformationDialog((New System.Exception(errorMessage)))
            ElseIf result.ErrorCode.StartsWith("E") Then
                'Eの場合ERRORはエラー出力する。QA処理は中断する。
                MessageBoxViewer.ShowErrorDialog((New System.Exception(errorMessage)))
            End If

        End If
    End Sub
End Class

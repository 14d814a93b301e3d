Imports Microsoft.Win32
Imports Business
Imports Business.Ledger
Imports Business.Care
Imports Business.ControlMaster
Imports Business.Common
Imports Controller.Menu
Imports Util
Imports Util.Logger
Imports UI.Ledger
Imports UI.Benefit

Partial Public Class MenuForm
    Inherits System.Windows.Forms.Form
    Implements IUIObserver

    ''' <summary>
    ''' ボタンを押せるように表示する
    ''' </summary>
    Private Sub NewMenuVisibleTrue()
        ' Disables the controls of the older menu layout so they can't be used while the new
        ' layout is shown. The office combo and the new buttons below are set explicitly because
        ' NewMenuVisibleFalse only touches Visible, not Enabled.
        icmb_LoginOffice.Enabled = False
        btn_SeikyuMeisai.Enabled = False
        btn_KyufuKanri.Enabled = False
        btn_Saishinsa.Enabled = False
        btn_SoshinJyunbi.Enabled = False
        btn_Denso.Enabled = False
        btn_ShinsaKekka.Enabled = False
        btn_Master.Enabled = False
        btn_Daicho.Enabled = False
        lbl_Chousei.Visible = True

        ' The version label and the network status label are never both made visible here: the
        ' version shows only while the status label is hidden.
        If (lbl_NetStatus.Visible = False) Then
            lbl_Version.Visible = True
        Else
            lbl_Version.Visible = False
        End If
        lbl_Login.Visible = True
        icmb_Login.Visible = True
        icmb_Login.Enabled = True

        'メニュー制御
        Dim lc As New LedgerMenuController

        '登録されている場合
        If lc.IsRegistOffice() AndAlso lc.IsRegistInsurance() = True Then
            btn_NewRiyousha.Visible = True
            btn_NewRiyousha.Enabled = True
            lbl_NewRiyousha.Visible = False
            lbl_NewRiyousha.Enabled = False
        Else
            btn_NewRiyousha.Visible = False
            btn_NewRiyousha.Enabled = False
            lbl_NewRiyousha.Visible = True
            lbl_NewRiyousha.Enabled = True
        End If

        '事業所未選択の場合（未選択なら-1)
        If (icmb_Login.SelectedIndex = -1) Then
            ' The help marker is shown whichever branch runs.
            lbl_NewYokaigoHatena.Visible = True
            ' With no office selected, each office-dependent button is hidden and disabled, and
            ' its companion label is shown instead, so the layout keeps its shape while nothing
            ' can be pressed.
            btn_NewSeikyuMeisai_Togetu.Visible = False
            btn_NewSeikyuMeisai_Togetu.Enabled = False
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
            lbl_NewSeikyuMeisai_Togetu.Visible = True
            lbl_NewSeikyuMeisai_Togetu.Enabled = True
            lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
            lbl_NewSeikyuMeisai_TogetuHizuke.Enabled = True
            btn_NewSeikyuMeisai_Henrei.Visible = False
            btn_NewSeikyuMeisai_Henrei.Enabled = False
            lbl_NewSeikyuMeisai_Henrei.Visible = True
            lbl_NewSeikyuMeisai_Henrei.Enabled = True
            btn_NewKyufu.Visible = False
            btn_NewKyufu.Enabled = False
            lbl_NewKyufu.Visible = True
            lbl_NewKyufu.Enabled = True
            btn_NewNana.Visible = False
            btn_NewNana.Enabled = False
            lbl_NewNana.Visible = True
            lbl_NewNana.Enabled = True
            btn_NewNanaSan.Visible = False
            btn_NewNanaSan.Enabled = False
            lbl_NewNanaSan.Visible = True
            lbl_NewNanaSan.Enabled = True
            btn_NewSoshinJyunbi.Visible = False
            btn_NewSoshinJyunbi.Enabled = False
            lbl_NewSoshinJyunbi.Visible = True
            lbl_NewSoshinJyunbi.Enabled = True
            btn_NewDenso.Visible = False
            btn_NewDenso.Enabled = False
            lbl_NewSousin_Denso.Visible = False
            lbl_NewSousin_Denso.Enabled = False
            lbl_NewDenso.Visible = True
            lbl_NewDenso.Enabled = True
            btn_NewShinsaKekkaJyusin.Visible = False
            btn_NewShinsaKekkaJyusin.Enabled = False
            ' The extra labels attached to the send and review buttons are hidden together with
            ' their buttons.
            lbl_newSinsa_Denso.Visible = False
            lbl_newSinsa_Denso.Enabled = False
            lbl_NewShinsaKekkaJyusin.Visible = True
            lbl_NewShinsaKekkaJyusin.Enabled = True
            btn_NewShinsaKekka.Visible = False
            btn_NewShinsaKekka.Enabled = False
            lbl_NewSinsa_Henrei.Visible = False
            lbl_NewSinsa_Henrei.Enabled = False
            lbl_NewShinsaKekka.Visible = True
            lbl_NewShinsaKekka.Enabled = True
            lbl_NewHenreiHatena.Visible = True
        Else '上記で制御されない場合（事業所選択済み）
            lbl_NewYokaigoHatena.Visible = True
            btn_NewSeikyuMeisai_Togetu.Visible = True
            btn_NewSeikyuMeisai_Togetu.Enabled = True
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = True
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Enabled = True
            ' Both month labels get a white background here;
            ' lbl_NewSeikyuMeisai_TogetuHizuke_Kassei is the one visible in this branch.
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.BackColor = Color.White
            lbl_NewSeikyuMeisai_Togetu.Visible = False
            lbl_NewSeikyuMeisai_Togetu.Enabled = True
            lbl_NewSeikyuMeisai_TogetuHizuke.Visible = False
            lbl_NewSeikyuMeisai_TogetuHizuke.Enabled = True
            lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White
            btn_NewSeikyuMeisai_Henrei.Visible = True
            btn_NewSeikyuMeisai_Henrei.Enabled = True
            lbl_NewSeikyuMeisai_Henrei.Visible = False
            lbl_NewSeikyuMeisai_Henrei.Enabled = True
            btn_NewKyufu.Visible = True
            btn_NewKyufu.Enabled = True
            lbl_NewKyufu.Visible = False
            lbl_NewKyufu.Enabled = True
            btn_NewNana.Visible = True
            btn_NewNana.Enabled = True
            lbl_NewNana.Visible = False
            lbl_NewNana.Enabled = True
            btn_NewNanaSan.Visible = True
            btn_NewNanaSan.Enabled = True
            lbl_NewNanaSan.Visible = False
            lbl_NewNanaSan.Enabled = True
            btn_NewSoshinJyunbi.Visible = True
            btn_NewSoshinJyunbi.Enabled = True
            lbl_NewSoshinJyunbi.Visible = False
            lbl_NewSoshinJyunbi.Enabled = True
            btn_NewDenso.Visible = True
            btn_NewDenso.Enabled = True
            lbl_NewSousin_Denso.Visible = True
            lbl_NewSousin_Denso.Enabled = True
            lbl_NewDenso.Visible = False
            lbl_NewDenso.Enabled = True
            btn_NewShinsaKekkaJyusin.Visible = True
            btn_NewShinsaKekkaJyusin.Enabled = True
            lbl_newSinsa_Denso.Visible = True
            lbl_newSinsa_Denso.Enabled = True
            lbl_NewShinsaKekkaJyusin.Visible = False
            lbl_NewShinsaKekkaJyusin.Enabled = True
            btn_NewShinsaKekka.Visible = True
            btn_NewShinsaKekka.Enabled = True
            lbl_NewSinsa_Henrei.Visible = True
            lbl_NewSinsa_Henrei.Enabled = True
            lbl_NewShinsaKekka.Visible = False
            lbl_NewShinsaKekka.Enabled = True
            lbl_NewHenreiHatena.Visible = True
        End If
        ' Master, ledger, manual, notice, support, backup and restore buttons and the notice box
        ' do not depend on the office selection and are always re-enabled.
        btn_NewMaster.Visible = True
        btn_NewMaster.Enabled = True
        btn_NewDaicho.Visible = True
        btn_NewDaicho.Enabled = True
        btn_NewManual.Visible = True
        btn_NewManual.Enabled = True
        btn_NewDensoHP.Visible = True
        btn_NewDensoHP.Enabled = True
        btn_NewSupport.Visible = True
        btn_NewSupport.Enabled = True
        btn_NewBackup.Visible = True
        btn_NewBackup.Enabled = True
        btn_NewRestore.Visible = True
        btn_NewRestore.Enabled = True
        txt_Oshirase.Visible = True
    End Sub

    ''' <summary>
    ''' ボタンを押せないように表示する
    ''' </summary>
    Public Sub NewMenuVisibleFalse()
        ' Hides the login combo and every new-style control, including the menu picture, without
        ' changing Enabled. Re-showing them therefore relies on NewMenuVisibleTrue, which resets
        ' Enabled explicitly.
        lbl_Login.Visible = False
        icmb_Login.Visible = False
        lbl_Chousei.Visible = False
        lbl_Version.Visible = False
        btn_NewRiyousha.Visible = False
        lbl_NewRiyousha.Visible = False
        lbl_NewYokaigoHatena.Visible = False
        btn_NewSeikyuMeisai_Togetu.Visible = False
        lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
        lbl_NewSeikyuMeisai_Togetu.Visible = False
        lbl_NewSeikyuMeisai_TogetuHizuke.Visible = False
        btn_NewSeikyuMeisai_Henrei.Visible = False
        lbl_NewSeikyuMeisai_Henrei.Visible = False
        btn_NewKyufu.Visible = False
        lbl_NewKyufu.Visible = False
        btn_NewNana.Visible = False
        lbl_NewNana.Visible = False
        btn_NewNanaSan.Visible = False
        lbl_NewNanaSan.Visible = False
        btn_NewSoshinJyunbi.Visible = False
        lbl_NewSoshinJyunbi.Visible = False
        btn_NewDenso.Visible = False
        lbl_NewSousin_Denso.Visible = False
        lbl_NewDenso.Visible = False
        btn_NewShinsaKekkaJyusin.Visible = False
        lbl_newSinsa_Denso.Visible = False
        lbl_NewShinsaKekkaJyusin.Visible = False
        btn_NewShinsaKekka.Visible = False
        lbl_NewSinsa_Henrei.Visible = False
        lbl_NewShinsaKekka.Visible = False
        lbl_NewHenreiHatena.Visible = False
        btn_NewMaster.Visible = False
        btn_NewDaicho.Visible = False
        btn_NewManual.Visible = False
        btn_NewDensoHP.Visible = False
        btn_NewSupport.Visible = False
        btn_NewBackup.Visible = False
        btn_NewRestore.Visible = False
        txt_Oshirase.Visible = False
        pic_Menu.Visible = False
    End Sub

    ''' <summary>
    ''' Handles icmb_MenuHyouji.SelectedIndexChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub icmb_MenuHyouji_SelectedIndexChanged(sender As Object, e As EventArgs) Handles icmb_MenuHyouji.SelectedIndexChanged
        ' SubItems is indexed in parallel with the combo's items and holds the CodeName behind
        ' each entry.
        If Not icmb_MenuHyouji.SelectedItem Is Nothing Then
            'ボタン押下可能制御
            Dim cont As New MenuController
            Dim codeName As ControlMaster.TO.CodeName = DirectCast(icmb_MenuHyouji.SubItems(icmb_MenuHyouji.SelectedIndex), ControlMaster.TO.CodeName)
            ' When no login office is returned, nothing is saved, but both office combos and the
            ' buttons are still refreshed.
            Dim office As MOffice.TO.Office = cont.GetCurrentLoginOffice()
            'メニュー表示種別は常に画面表示実施(差異がある場合はDB更新)
            If Not office Is Nothing Then
                'メニュー表示種別を設定
                office.SetMenuShowType(codeName.GetCode())
                'DB更新
                cont.UpdateOfficeMenuHyouji(office)
                'コントローラに保持されているログイン事業所も更新
                cont.ModifyOffice(office)
            End If

            'メニューにログイン中の事業所を表示
            SelectCurrentLoginOffice()
            ' Re-selects the login office in both the old and the new office combos, so the combo
            ' that becomes visible after the layout switch shows the current office.
            SelectCurrentNewLoginOffice()

            ' Runs after the office record has been updated, so the refresh below reads the new
            ' display type.
            SetNewUsableButton()
        End If

    End Sub

    ''' <summary>
    ''' Handles icmb_Login.SelectedIndexChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub icmb_Login_SelectedIndexChanged(sender As Object, e As EventArgs) Handles icmb_Login.SelectedIndexChanged
        ' Order matters: the office is set in MenuController before the title is updated and
        ' before the display type is read back from it.
        If Not icmb_Login.SelectedItem Is Nothing Then
            'ログイン背景色制御
            setLoginBackColor()

            'カレントの選択項目よりDB検索キーの取得
            Dim officeNo As String
            ' The office number is taken from the Office object in SubItems at the same index as
            ' the selected item.
            officeNo = DirectCast(icmb_Login.SubItems(icmb_Login.SelectedIndex), MOffice.TO.Office).GetOfficeNo()

            'ApplicationInfoにログインした事業所を設定
            Info.ApplicationInfo.GetInstance().SetLastLoginNo(officeNo)

            'ログイン事業所の設定
            Dim cont As New MenuController
            cont.SetLoginOffice(officeNo)
            UpdateTitle()

            'メニュー表示種別コンボボックスの初期値をセット
            Dim office As MOffice.TO.Office = cont.GetCurrentLoginOffice()
            ' An office with no saved display type falls back to the first entry. Otherwise the
            ' list is searched for the CodeName whose code equals the saved type. If none matches,
            ' the current selection is left as it was.
            If String.IsNullOrEmpty(office.GetMenuShowType()) Then
                icmb_MenuHyouji.SelectedIndex = 0
            Else
                For i As Integer = 0 To icmb_MenuHyouji.Items.Count - 1
                    If DirectCast(icmb_MenuHyouji.SubItems(i), ControlMaster.TO.CodeName).GetCode().Equals(office.GetMenuShowType()) Then
                        icmb_MenuHyouji.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If

            'ボタン押下可能制御
            SetNewUsableButton()
        End If
    End Sub

    ''' <summary>
    ''' Newメニューの使用可能ボタンの設定
    ''' </summary>
    ''' <remarks>icmb_Login.SelectedIndexChangedのタイミングで呼ばれる</remarks>
    Private Sub SetNewUsableButton()
        'メニュー制御
        Dim cont As New MenuController()
        ' cont2 is created here but not used further in this method.
        Dim cont2 As New LedgerMenuController()
        '利用者数
        Dim userCount As Integer = cont.GetUserCount()
        Dim codeName As ControlMaster.TO.CodeName = Nothing
        Dim office As MOffice.TO.Office = Nothing

        'ログイン事業所選択時に事業所を取得する
        If Not icmb_Login.SelectedIndex = -1 Then
            ' The office stays Nothing while no login office is selected, and the kind-specific
            ' routines below receive it as such.
            office = cont.GetCurrentLoginOffice()
        End If

        If Not icmb_MenuHyouji.SelectedIndex = -1 Then
            ' With no display type selected, codeName stays Nothing and the new layout is fully
            ' hidden below.
            codeName = DirectCast(icmb_MenuHyouji.SubItems(icmb_MenuHyouji.SelectedIndex), ControlMaster.TO.CodeName)
        End If

        '請求月中の表示(初期値設定)
        lbl_MenuHyouji.Visible = True
        ' The display-type combo is always shown and enabled, even when the new layout ends up
        ' hidden.
        icmb_MenuHyouji.Visible = True
        icmb_MenuHyouji.Enabled = True
        ' Both month labels get the same text from GetOfferMonth.
        lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Text = GetOfferMonth()
        lbl_NewSeikyuMeisai_TogetuHizuke.Text = GetOfferMonth()

        If IsNothing(codeName) Then
            'コード名称が選択されていない場合
            '画面未選択のパターン
            NewMenuVisibleFalse()
        Else
            ' Code "1" or an empty code hides the new layout and falls back to the older button
            ' logic. Codes "2" to "5" first set the shared baseline with NewMenuVisibleTrue, then
            ' call the routine for that code, whose settings override the baseline because it runs
            ' afterwards. Any other code leaves the controls as they were.
            Select Case (codeName.GetCode())
                Case "1", String.Empty
                    NewMenuVisibleFalse()
                    SetUsableButton()
                Case "2"
                    NewMenuVisibleTrue()
                    NewServiceButtonShow(office, userCount)
                Case "3"
                    NewMenuVisibleTrue()
                    NewKyotakuButtonShow(office, userCount)
                Case "4"
                    NewMenuVisibleTrue()
                    NewSyokiboButtonShow(office, userCount)
                Case "5"
                    'ボタン表示制御
                    NewMenuVisibleTrue()
                    ' This routine is not given the user count, unlike the routines for codes "2"
                    ' to "4".
                    NewSinsaButtonShow(office)

                Case Else
            End Select
            ' The tools menu and the HTML area are refreshed for every selected code, including
            ' codes not listed above.
            MnuToolShow()
            SetHtml(False)
        End If

        ' Moves focus off the notice box, which NewMenuVisibleFalse may have just hidden.
        If Not IsNothing(Me.ActiveControl) AndAlso Me.ActiveControl.Name = "txt_Oshirase" Then
            Me.ActiveControl = lbl_Login
        End If
    End Sub

    ''' <summary>
    ''' メニューアイテムのツールの使用可否設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MnuToolShow()

        'メニュー制御
        Dim cont As New MenuController()
        Dim office As MOffice.TO.Office = Nothing

        'カレントユーザの所属事業所番号取得
        Try
            ' A BusinessException here is shown to the user and leaves office as Nothing, which
            ' leads to the disabled path below.
            office = cont.GetCurrentLoginOffice()
        Catch ex As BusinessException
            'ここでは、ログイン事業所が取得できない場合を考慮し例外処理とする
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try

        'オブジェクトがNullの場合は操作不可
        If office Is Nothing Then
            'ログイン事業所毎でテーブルを持つ項目の制御
            mnu_FileMerge.Enabled = False
            ' Without a login office, all four office-specific tool items are disabled and the
            ' user count is never queried.
            mnu_CarePlan.Enabled = False
            mnu_Saishinsa.Enabled = False
            mnu_Joseihi.Enabled = False
            Exit Sub

        End If

        '利用者数
        Dim userCount As Integer = cont.GetUserCount()

        ' Only office kind "1" can enable these items. For example, with userCount 0, file merge
        ' and re-examination stay disabled even when the office allows benefit service.
        If office.GetOfficeKind().Equals("1") Then '居宅
            'ログイン事業所毎でテーブルを持つ項目の制御
            mnu_FileMerge.Enabled = office.CanBenefitService() AndAlso userCount > 0


            ' The care-plan item depends only on whether a care plan is loaded, not on the user
            ' count.
            mnu_CarePlan.Enabled = cont.IsLoadedCarePlan()
            mnu_Saishinsa.Enabled = userCount > 0
            mnu_Joseihi.Enabled = office.IsSocialWelfareReduction()

        Else
            'ログイン事業所毎でテーブルを持つ項目の制御
            mnu_FileMerge.Enabled = False
            ' Any other office kind disables all four items.
            mnu_CarePlan.Enabled = False
            mnu_Saishinsa.Enabled = False
            mnu_Joseihi.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' 納める月の月取得
    ''' </summary>
    ''' <returns>納める月</returns>
    ''' <remarks></remarks>
    Private Function GetOfferMonth() As String
        ' Before the 11th of a month the previous month is used. For example, on the 10th of March
        ' the result is built from February, and on the 11th from March. On the 5th of January,
        ' AddMonths(-1) gives December of the previous year.
        Dim today As Date = DateTime.Now
        'システム日付を設定
        Dim month As Date = today
        'システム日付の日が10以下の場合一月前にする
        If (today.Day <= 10) Then
            month = today.AddMonths(-1)
        End If
        ' The formatted month comes from DateUtil.ToJapaneseMonthMenu and is wrapped in
        ' parentheses.
        Return "(" & DateUtil.ToJapaneseMonthMenu(month) & ")"
    End Function

    ''' <summary>
    ''' ログイン背景色制御を行う
    ''' 選択『未選択』の時、ﾗｲﾑｸﾞﾘｰﾝにする。
    ''' </summary>
    Private Sub setLoginBackColor()
        ' With no office selected, the login label is lime and bold to draw attention. Once one is
        ' selected, it becomes light cyan (192, 255, 255) in regular weight. Both fonts are MS
        ' Gothic at 9.75 pt.
        If (icmb_Login.SelectedIndex = -1) Then
            lbl_Login.BackColor = Color.Lime
            lbl_Login.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)
        Else
            lbl_Login.BackColor = Color.FromArgb(192, 255, 255)
            lbl_Login.Font = New Font("ＭＳ ゴシック", 9.75F)
        End If
    End Sub

    ''' <summary>
    ''' Handles btn_NewRiyousha.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewRiyousha_Click(sender As Object, e As EventArgs) Handles btn_NewRiyousha.Click
        ' This button locks the menu and opens the user ledger with no time-limit check first. The
        ' form is passed along with commInfo to the ledger control.
        SetNewAllButtonEnabledFalse()
        Me.Cursor = Cursors.WaitCursor
        Dim ULC As New UserLedgerControl
        ULC.Show(Me, commInfo, Me)
        ' currentFormID records which screen is open while this form is hidden.
        currentFormID = FormID.Ledger
        Me.Cursor = Cursors.Default
        WebBrowser.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handles btn_NewDensoHP.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewDensoHP_Click(sender As Object, e As EventArgs) Handles btn_NewDensoHP.Click
        'お知らせボタン押下処理実行
        Call New KDS_BL_NOTIFICATION.NotificationManager().NotificationOpen()
    End Sub

    ''' <summary>
    ''' Handles btn_NewKyufu.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewKyufu_Click(sender As Object, e As EventArgs) Handles btn_NewKyufu.Click
        ' The time-limit check runs before the menu is locked and before the next screen opens.
        checkTimeLimit(btn_NewKyufu)
        Me.Cursor = Cursors.WaitCursor
        '他の画面に移行する場合に他の画面から戻ってきてもボタン使用不可の状態にする。
        SetNewAllButtonEnabledFalse()
        ' The benefit user list is shown with this form as owner. Afterwards the form and its web
        ' browser are hidden.
        Dim BUC As New BenefitUserListControl

        BUC.Show(Me)
        currentFormID = FormID.Benefit

        Me.Cursor = Cursors.Default

        WebBrowser.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handles btn_NewNana.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewNana_Click(sender As Object, e As EventArgs) Handles btn_NewNana.Click
        ' Same sequence as the benefit button, but it opens the invoice user list and records
        ' FormID.Invoice.
        checkTimeLimit(btn_NewNana)
        Me.Cursor = Cursors.WaitCursor
        '他の画面に移行する場合に他の画面から戻ってきてもボタン使用不可の状態にする。
        SetNewAllButtonEnabledFalse()
        Dim ISUC As New InvoiceSevenUserListControl

        ISUC.Show(Me)
        currentFormID = FormID.Invoice

        Me.Cursor = Cursors.Default

        WebBrowser.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handles btn_NewNanaSan.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewNanaSan_Click(sender As Object, e As EventArgs) Handles btn_NewNanaSan.Click
        ' Same sequence as btn_NewNana, but it opens the other invoice user list. It also records
        ' FormID.Invoice.
        checkTimeLimit(btn_NewNanaSan)
        Me.Cursor = Cursors.WaitCursor
        '他の画面に移行する場合に他の画面から戻ってきてもボタン使用不可の状態にする。
        SetNewAllButtonEnabledFalse()
        Dim ISOUC As New InvoiceSevenSOUserListControl

        ISOUC.Show(Me)
        currentFormID = FormID.Invoice

        Me.Cursor = Cursors.Default

        WebBrowser.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' ボタンを押せないように表示する
    ''' </summary>
    Private Sub SetNewAllButtonEnabledFalse()
        icmb_Login.Enabled = False
        icmb_MenuHyouji.Enabled = False
        btn_NewRiyousha.Enabled = False
        btn_NewSoshinJyunbi.Enabled = False
        btn_NewDenso.Enabled = False
        lbl_NewSousin_Denso.Enabled = False
        btn_NewShinsaKekkaJyusin.Enabled = False
        btn_NewShinsaKekka.Enabled = False
        lbl_NewHenreiHatena.Visible = True
        lbl_NewSoshinJyunbi.Enabled = True
        lbl_NewDenso.Enabled = True
        lbl_NewShinsaKekkaJyusin.Enabled = True
        lbl_NewSinsa_Henrei.Enabled = False
        lbl_newSinsa_Denso.Enabled = False
        lbl_NewShinsaKekka.Enabled = True
        btn_NewMaster.Enabled = False
        btn_NewDaicho.Enabled = False
        btn_NewManual.Enabled = False
        btn_NewDensoHP.Enabled = False
        btn_NewSupport.Enabled = False
        btn_NewBackup.Enabled = False
        btn_NewRestore.Enabled = False
        mnu_Tool.Enabled = False
        '選択項目によってボタンの表示を制御
        Select Case DirectCast(icmb_MenuHyouji.SubItems(icmb_MenuHyouji.SelectedIndex), ControlMaster.TO.CodeName).GetCode()
            Case "2"
                'サービス表示
                btn_NewSeikyuMeisai_Togetu.Enabled = False
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Enabled = False
                btn_NewSeikyuMeisai_Henrei.Enabled = False
            Case "3"
                '居宅表示
                btn_NewNanaSan.Enabled = False
                btn_NewKyufu.Enabled = False
                btn_NewNana.Enabled = False
            Case "4"
                '小規模表示
                btn_NewKyufu.Enabled = False
                btn_NewSeikyuMeisai_Togetu.Enabled = False
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Enabled = False
                btn_NewSeikyuMeisai_Henrei.Enabled = False
            Case "5"
                '審査表示
                btn_NewRiyousha.Enabled = False
                lbl_NewRiyousha.Enabled = False
                btn_NewSoshinJyunbi.Enabled = False
                lbl_NewSoshinJyunbi.Enabled = False
                btn_NewDenso.Enabled = False
                lbl_NewSousin_Denso.Enabled = False
                lbl_NewDenso.Enabled = False
                btn_NewShinsaKekkaJyusin.Enabled = False
                lbl_NewShinsaKekkaJyusin.Enabled = False
                btn_NewShinsaKekka.Enabled = False
                lbl_NewShinsaKekka.Enabled = False
        End Select

        'フォーカス制御
        If Not IsNothing(Me.ActiveControl) AndAlso Me.ActiveControl.Name = "txt_Oshirase" Then
            ' Keeps focus off the notice box once the menu has been locked.
            Me.ActiveControl = lbl_Login
        End If

    End Sub

    ''' <summary>
    ''' Handles btn_NewSeikyuMeisai_Henrei.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_NewSeikyuMeisai_Henrei_Click(sender As Object, e As EventArgs) Handles btn_NewSeikyuMeisai_Henrei.Click
        Dim mCon As New MenuController
        Try
            ' The single message argument is the deadline date from GetTsdYmd, formatted by
            ' DateUtil.ToJapaneseDate.
            Dim args As String() = New String(0) {}
            args(0) = DateUtil.ToJapaneseDate(mCon.GetTsdYmd())
            ' Results 0, positive and -2 each show their own dialog; any other result shows
            ' nothing. Dismissing a dialog only decides where focus goes, and the method then
            ' continues in every case.
            Dim result As Integer = mCon.DoTimeLimitCheck()
            If result = 0 Then
                Me.ActiveControl = Nothing
                ' Focus returns to the older layout's btn_SeikyuMeisai after OK.
                If MessageBoxViewer.ShowDialog("IKI019", args) = System.Windows.Forms.DialogResult.OK Then
                    Me.ActiveControl = btn_SeikyuMeisai
                End If
            ElseIf result > 0 Then
                Me.ActiveControl = Nothing
                If MessageBoxViewer.ShowDialog("IKI020", args) = System.Windows.Forms.DialogResult.OK Then
                    Me.ActiveControl = btn_SeikyuMeisai
                End If
            ElseIf result = -2 Then
                Me.ActiveControl = Nothing
                ' For -2, the trial-data caution form is used instead of a message box, and focus
                ' is restored only when it returns Cancel.
                If trialMasterDataLimitCautionForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then
                    Me.ActiveControl = btn_SeikyuMeisai
                End If
            End If

            'サービスマスタ非登録時は警告して遷移しない
            If mCon.IsRegisteredServiceMaster() = False Then
                ' Without a registered service master, the method stops here, after any time-limit
                ' dialog has already been shown.
                MessageBoxViewer.ShowDialog("WKW049")
                Return
            End If

            ' Index -1 or 0 locks the older layout with SetAllButtonEnabledFalse. Any other index
            ' locks the new layout, which also satisfies SetNewAllButtonEnabledFalse's need for a
            ' valid index.
            If icmb_MenuHyouji.SelectedIndex = -1 OrElse icmb_MenuHyouji.SelectedIndex = 0 Then
                SetAllButtonEnabledFalse()
            Else
                '全てのボタンを押せないようにする
                SetNewAllButtonEnabledFalse()
            End If
            LimitFormDisplay()
            Me.Cursor = Cursors.WaitCursor

            ' The invoice screen is opened with this form as owner and False as its second
            ' argument. Then currentFormID is recorded and the form and browser are hidden.
            Dim nextForm As UI.Invoice.ScreenControl = New UI.Invoice.ScreenControl()
            nextForm.Show(Me, False)

            Me.Cursor = Cursors.Default
            currentFormID = FormID.Invoice
            WebBrowser.Hide()
            Me.Hide()
        Catch ex As InvalidDataException
            ' An InvalidDataException from any step above is reported by its own message code, and
            ' the form stays visible.
            MessageBoxViewer.ShowDialog(ex.GetCode())
        End Try

    End Sub
End Class

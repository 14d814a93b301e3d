' Handles the main menu form's commands and builds its screen after login. Menu clicks open
' Internet Explorer on a URL read from an INI file, open the notification page, open manuals
' listed in an XML file, or switch to the reexamination screen. NewMenuLoad detaches the combo-box
' change handlers first and reattaches them last. In between it fills the login-office and
' menu-display combos from MenuController, shows the version label and the notice text, and
' selects the display type stored for the current office. The *ButtonShow methods set the menu
' background and pair each button with a label that stands in when the button is hidden.
Imports Business
Imports Business.ControlMaster.TO
Imports Business.Ledger.MOffice.TO
Imports System.Text
Imports System.IO
Imports UI.Common

''' <summary>
''' メインフォームパートです。
''' </summary>
''' <remarks></remarks>
Partial Public Class MenuForm
    Inherits System.Windows.Forms.Form

#Region "マスター登録画面へ遷移"
''' <summary>
''' マスター登録画面へ遷移する
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Sub mnu_MasterHP_Click(sender As Object, e As EventArgs) Handles mnu_MasterHP.Click

    ' The StringBuilder is the output buffer for GetPrivateProfileString. Its Capacity of 1024 is
    ' passed as the buffer size, so it bounds how many characters of the URL can be read.
    Dim FileName As String
    Dim MasterHPURLPath As String = ""
    Dim p As New Process
    Dim ws As New StringBuilder
    ws.Capacity = 1024

    'メニューの準備
    Try

        'INIファイルヘのパス
        FileName = System.IO.Path.GetFullPath(System.IO.Path.Combine(Application.StartupPath, "..\..\"))
        FileName = System.IO.Path.Combine(FileName, FILE_COMMON)
        FileName = System.IO.Path.Combine(FileName, FILE_KDS_CONSTANT)

        ' When the constants INI file is missing, EK0003 is shown and no browser process is
        ' started.
        If (File.Exists(FileName) = False) Then
            MessageBoxViewer.ShowDialog("EK0003")
            Exit Sub
        End If

        'INIファイルのURLを取得
        If 0 < GetPrivateProfileString(SET_CONST, _
                                       SET_MASTERURL, _
                                       "", _
                                       ws, _
                                       ws.Capacity, _
                                       FileName) Then

            ' A positive return value is the number of characters copied. The URL is then taken
            ' from the buffer and cut at the first null character, if there is one.
            MasterHPURLPath = ws.ToString

            If InStr(1, MasterHPURLPath, ControlChars.NullChar) = 0 Then
                MasterHPURLPath = MasterHPURLPath
            Else
                ' InStr is 1-based, so subtracting 1 gives the 0-based length. For example, a null
                ' at position 9 keeps Substring(0, 8), the first 8 characters.
                MasterHPURLPath = MasterHPURLPath.Substring(0, InStr(1, MasterHPURLPath, ControlChars.NullChar) - 1)
            End If

        Else
            ' A zero return value leaves the URL empty. Internet Explorer is still started below,
            ' just with no URL argument.
            MasterHPURLPath = ""
        End If

        'アクティブウインドウで開く
        p.StartInfo.FileName = "iexplore.exe"
        p.StartInfo.Arguments = MasterHPURLPath
        p.StartInfo.Verb = "open"
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()

    Catch ex As Exception

        Util.Logger.LogUtil.WriteLog(ex, Nothing)
        MessageBoxViewer.ShowDialog("EK0004")

    End Try

End Sub
#End Region

#Region "インターネットホームページ表示"
''' <summary>
''' インターネットホームページへの遷移
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Sub mnu_HomePage_Click(sender As Object, e As EventArgs) Handles mnu_HomePage.Click
    ' All home-page behaviour is delegated to NotificationManager.NotificationOpen. This handler
    ' adds no error handling of its own.
    Dim notificationManager = New KDS_BL_NOTIFICATION.NotificationManager

    notificationManager.NotificationOpen()

End Sub
#End Region

#Region "「マニュアル」のサブメニューの構築"
''' <summary>
''' 「マニュアル」のサブメニュー作成
''' </summary>
''' <param name="subItem">サブメニュー項目</param>
''' <remarks></remarks>
Private Shared Sub SetSubItem(subItem As ToolStripMenuItem)
    ' Builds the manual submenu from kaigo90_l_mk.xml. Each タイトル element under the root's first
    ' メニュー element becomes one item. Its text is the element text, and its Name is the キー
    ' attribute, which subManualItem_ItemClick later matches against マニュアル entries. Any exception
    ' (missing file, missing element or missing attribute) shows an error dialog, and the items
    ' added before the failure stay in the submenu.
    Try
        Dim newItem As ToolStripMenuItem
        '（１）メニュー情報ファイルオブジェクトを生成
        Dim doc As New Xml.XmlDocument

        ' This runs on every Help drop-down, so the old items are removed first. Otherwise each
        ' opening would append a second copy of the list.
        subItem.DropDownItems.Clear()
        '（２）メニュー情報ファイルを読み込む
        doc.PreserveWhitespace = False
        ' The file name is appended to GetManualFilePath directly, with no separator added in
        ' between.
        doc.Load(Util.Info.ApplicationInfo.GetInstance.GetManualFilePath & "kaigo90_l_mk.xml")

        '（３）「タイトル」に一致するノードを取得する
        Dim tmpList As Xml.XmlNodeList
        ' SelectSingleNode returns only the first メニュー element. If there is none, it returns
        ' Nothing and the chained SelectNodes call throws, which the Catch below reports.
        tmpList = doc.DocumentElement.SelectSingleNode("メニュー").SelectNodes("タイトル")
        '（４）メニューに各ノードに存在する「タイトル」を追加する
        For j As Integer = 0 To tmpList.Count - 1
            newItem = New ToolStripMenuItem
            newItem.Text = tmpList(j).InnerText
            ' Attributes("キー") returns Nothing when the attribute is absent, so reading .Value
            ' throws and ends the rebuild at that item.
            newItem.Name = tmpList(j).Attributes("キー").Value
            AddHandler newItem.Click, New EventHandler(AddressOf subManualItem_ItemClick)
            subItem.DropDownItems.Add(newItem)
        Next

    Catch ex As Exception
        MessageBoxViewer.ShowErrorDialog(ex)
    End Try
End Sub

''' <summary>
''' マニュアルクリック時のマニュアル起動
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Shared Sub subManualItem_ItemClick(sender As Object, e As EventArgs)
    ' Reloads the XML file on every click and scans every マニュアル element directly under the root.
    ' Each element whose キー equals the clicked item's Name opens its manual, so duplicate keys
    ' open more than one manual. If no key matches, nothing opens and no message appears.
    Try

        Dim newItem As ToolStripMenuItem

        ' DirectCast requires the sender to be a ToolStripMenuItem. Only SetSubItem attaches this
        ' handler, and it attaches it only to such items.
        newItem = DirectCast(sender, ToolStripMenuItem)

        Dim fileName As String = ""
        Dim pageNo As Integer = 0
        '（１）メニュー情報ファイルオブジェクトを生成
        Dim doc As New Xml.XmlDocument

        '（２）メニュー情報ファイルを読み込む
        doc.PreserveWhitespace = False
        doc.Load(Util.Info.ApplicationInfo.GetInstance.GetManualFilePath & "kaigo90_l_mk.xml")

        '（３）「マニュアル」に一致するノードを取得する
        Dim customNodeList As Xml.XmlNodeList
        ' The manual entries are read from the root's direct children. The titles, by contrast,
        ' come from under メニュー.
        customNodeList =
            doc.DocumentElement.SelectNodes("マニュアル")

        Dim dao As KDS_DL_MANUAL.ManualDao
        dao = New KDS_DL_MANUAL.ManualDao
        '（４）「キー」に一致するノードの「ファイル名」「ページ番号」の値でマニュアルを開く
        For i As Integer = 0 To customNodeList.Count - 1

            ' String.Equals is an ordinal, case-sensitive comparison. The key text must therefore
            ' match exactly.
            If customNodeList(i).Attributes("キー").Value.Equals(newItem.Name) Then
                ' Only the first ファイル名 and ページ番号 child of the entry are used. If either is
                ' missing, indexing the empty list throws.
                fileName = Util.Info.ApplicationInfo.GetInstance.GetManualFilePath & customNodeList(i).SelectNodes("ファイル名")(0).InnerText
                ' CInt throws on non-numeric page text, so the manual is not opened and the Catch
                ' shows the error.
                pageNo = CInt(customNodeList(i).SelectNodes("ページ番号")(0).InnerText)

                Dim resultInfo = dao.ManualOpen(fileName, pageNo)
                Dim errorMessage As String = String.Empty
                '結果がfalseだったらエラーダイアログ表示
                If resultInfo.Result = False Then
                    ' Builds the message as "[code]{NewLine}message" and then expands the
                    ' placeholder. For example, ErrorCode "E1" with message "x" becomes "[E1]", a
                    ' line break, then "x". Any {NewLine} inside ErrorMessage itself is expanded
                    ' too.
                    errorMessage = "[" & resultInfo.ErrorCode & "]{NewLine}" & resultInfo.ErrorMessage
                    errorMessage = errorMessage.Replace("{NewLine}", Environment.NewLine)
                    If resultInfo.ErrorCode.StartsWith("W") Then
                        MessageBoxViewer.ShowWarningDialog(New Exception(errorMessage))
                    ElseIf resultInfo.ErrorCode.StartsWith("Q") Then
                        MessageBoxViewer.ShowConfirmDialog(New Exception(errorMessage))
                    ElseIf resultInfo.ErrorCode.StartsWith("I") Then
                        MessageBoxViewer.ShowInformationDialog(New Exception(errorMessage))
                    ElseIf resultInfo.ErrorCode.StartsWith("E") Then
                        MessageBoxViewer.ShowErrorDialog(New Exception(errorMessage))
                    End If
                End If

            End If
        Next

    Catch ex As Exception
        MessageBoxViewer.ShowErrorDialog(ex)
        ' FileClose with no arguments closes every file opened through the Visual Basic FileOpen
        ' functions.
        FileClose()
    End Try
End Sub

''' <summary>
''' Helpメニューのドロップダウンリストを開いた時にマニュアルのサブメニュー構築を行う
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Sub mnu_Help_DropDownOpening(sender As Object, e As EventArgs) Handles mnu_Help.DropDownOpening
    ' Because the submenu is rebuilt on each opening, edits to the XML file appear the next time
    ' Help is opened, without a restart.
    SetSubItem(mnu_Manual)

End Sub

''' <summary>
''' マニュアルクリック時のマニュアル起動
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
Private Sub mnu_Manual_Click(sender As Object, e As EventArgs) Handles btn_NewManual.Click

    ' The ManualForm dialog is modal. The wait cursor stays on the menu form until the dialog is
    ' closed and disposed.
    Me.Cursor = Cursors.WaitCursor

    Dim dialog As ManualForm
    dialog = New ManualForm

    dialog.ShowDialog(Me)
    dialog.Dispose()

    Me.Cursor = Cursors.Default

End Sub
#End Region

#Region "ApplicationPath"
''' <summary>
''' アプリケーションのディレクトリを返す
''' </summary>
''' <returns></returns>
''' <remarks></remarks>
Public Function GetApplicationDirectory() As String
    ' The trailing backslash lets callers append a file name directly, as SetOshirase does with
    ' kaigo_l_v.ini.
    Return Application.StartupPath + "\"
End Function
#End Region

#Region "簡易入力バージョン設定"
''' <summary>
''' 簡易入力バージョンの表示
''' </summary>
''' <remarks></remarks>
Private Sub SetZalvariaVersion()

    ' The version label is made visible only while lbl_NetStatus is hidden. After this call, the
    ' two labels are not both shown.
    Dim zalvariaVersion As String = Util.Info.ApplicationInfo.GetInstance.GetZalvariaVersion

    lbl_Version.Text = "簡易入力ソフト Ver." & zalvariaVersion

    If lbl_NetStatus.Visible = False Then
        lbl_Version.Visible = True
    Else
        lbl_Version.Visible = False
    End If

End Sub

#End Region

#Region "再審査"

''' <summary>
''' Gets the processing year-month as a Japanese date and checks the application deadline. A limit
''' code of 0 shows IKI019, a positive code shows IKI020, and -2 shows the trial-master caution
''' form. Any other negative code shows nothing. In every case the reexamination control is then
''' opened, whatever the dialog result. Only InvalidDataException is caught here and shown by its
''' code; other exceptions propagate.
''' </summary>
Private Sub mnu_Saishinsa_Click(sender As Object, e As EventArgs) Handles mnu_Saishinsa.Click

    Dim menuController As New Controller.Menu.MenuController
    Try

        '処理年月を取得
        Dim tsdYmd As String() = New String() {Util.DateUtil.ToJapaneseDate(menuController.GetTsdYmd())}

        '申請期限チェック
        Dim limitCode As Integer = menuController.DoTimeLimitCheck()
        ' Each branch clears ActiveControl before showing its dialog. The OK or Cancel result only
        ' clears it again and does not change the flow.
        If limitCode = 0 Then

            '申請期限内の場合
            Me.ActiveControl = Nothing
            If MessageBoxViewer.ShowDialog("IKI019", tsdYmd) = DialogResult.OK Then
                Me.ActiveControl = Nothing
            End If

        ElseIf limitCode > 0 Then

            '申請期限過の場合
            Me.ActiveControl = Nothing
            If MessageBoxViewer.ShowDialog("IKI020", tsdYmd) = DialogResult.OK Then
                Me.ActiveControl = Nothing
            End If

        ElseIf limitCode = -2 Then

            'マスタ突合期限チェック
            Me.ActiveControl = Nothing
            If trialMasterDataLimitCautionForm.ShowDialog(Me) = DialogResult.Cancel Then
                Me.ActiveControl = Nothing
            End If

        End If

        Me.Cursor = Cursors.WaitCursor

        ' After the reexamination control is shown, all menu buttons are disabled and
        ' currentFormID is set to Reexamination. The WebBrowser and this form are then hidden, so
        ' the menu form stays alive while the other screen is in use.
        Dim saishinsaControl As Global.UI.Reexamination.SaishinsaControl = New Global.UI.Reexamination.SaishinsaControl
        saishinsaControl.Show(CType(Me, IUIObserver))

        Me.Cursor = Cursors.Default

        '全てのメニューボタンを押下不可にする
        SetAllButtonEnabledFalse()
        '画面IDの保持
        currentFormID = FormID.Reexamination
        'WebBrowserを非表示にする
        WebBrowser.Hide()

        'メニュー画面を非表示にする
        Me.Hide()

    Catch ex As InvalidDataException
        MessageBoxViewer.ShowDialog(ex.GetCode())
    End Try

End Sub
#End Region

#Region "メニュー表示とログイン事業所の設定"
''' <summary>
''' メニュー表示方法を設定する
''' </summary>
''' <remarks></remarks>
Private Sub SetMenuHyouji()
    ' Fills icmb_MenuHyouji with the display names. Each CodeName object is stored in SubItems at
    ' the same index as its text, which lets NewMenuLoad map a code back to an index.
    Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController()

    Dim codeNames As IList = menuController.GetMenuHyoujiItems()

    '初期化する
    icmb_MenuHyouji.Clear()

    For i As Integer = 0 To codeNames.Count - 1 Step 1

        ' CType throws if the controller's list holds anything other than CodeName.
        Dim codeName As CodeName = CType(codeNames.Item(i), CodeName)
        Dim index As Integer = icmb_MenuHyouji.Items.Add(codeName.GetName())

        'SubItemsにCodeNameを追加する
        icmb_MenuHyouji.SubItems.Add(index, codeName)

    Next

    ' Defaults to the first entry. NewMenuLoad later changes the selection when the login office
    ' has a matching display type.
    icmb_MenuHyouji.SelectedIndex = 0

End Sub

''' <summary>
''' ログインできる事業所の一覧を設定する
''' </summary>
''' <remarks></remarks>
Private Sub SetNewLoginOffice()
    ' The office list is rebuilt only when no screen is open or the ledger screen is current. In
    ' any other state the existing list and selection are left as they are.
    If Me.currentFormID = FormID.None OrElse Me.currentFormID = FormID.Ledger Then
        '初期化する
        icmb_Login.Clear()

        Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController()
        Dim offices As IList = menuController.GetCanLoginOffices()

        For i As Integer = 0 To offices.Count - 1 Step 1

            Dim office As Office = CType(offices.Item(i), Office)

            ' The display text is "number:name"; for example, office 123 named A shows as "123:A".
            ' The Office object goes into SubItems at index i, matching the position returned by
            ' Items.Add because the list was cleared first.
            icmb_Login.Items.Add(office.GetOfficeNo & ":" & office.GetOfficeName)
            'SubItemsにログイン事業所を追加する
            icmb_Login.SubItems.Add(i, office)

        Next

        SelectCurrentNewLoginOffice()
    End If
End Sub

''' <summary>
''' ログイン事業所一覧から現在のログイン事業所を選択する
''' </summary>
''' <remarks>一覧の項目は事業所番号:事業所名のフォーマット</remarks>
Private Sub SelectCurrentNewLoginOffice()
    ' Selects the first list entry whose office number equals the current login office's number.
    ' When there is no current office, or no entry matches, the selection is not changed.
    Dim menuController As Controller.Menu.MenuController = New Controller.Menu.MenuController()
    Dim currentLoginOffice As Office = menuController.GetCurrentLoginOffice()

    If Not currentLoginOffice Is Nothing Then

        For index As Integer = 0 To icmb_Login.Items.Count - 1 Step 1
            Dim office As Office = CType(icmb_Login.SubItems(index), Office)

            If office.GetOfficeNo.Equals(currentLoginOffice.GetOfficeNo()) Then
                icmb_Login.SelectedIndex = index
                Exit Sub
            End If
        Next

    End If
End Sub

#End Region

#Region "お知らせファイルの表示"
''' <summary>
''' Reads the notice ID from key ID in section ZALVARIA_VER of kaigo_l_v.ini in the application
''' folder. It then loads Guide\Notice\Notice&lt;ID&gt;.txt under GetKaigoPath into txt_Oshirase.
''' For example, ID 5 gives ...\Guide\Notice\Notice5.txt. The profile call's return value is not
''' checked.
''' </summary>
Private Sub SetOshirase()
    Try
        Dim strCompFile As String = ""

        Dim OshiraseID As String = ""
        Dim strPath As String = GetApplicationDirectory()
        Dim strFileName = strPath & "kaigo_l_v.ini"

        Dim ws As New System.Text.StringBuilder
        ws.Capacity = 256
        GetPrivateProfileString("ZALVARIA_VER", "ID", "", ws, ws.Capacity, strFileName)


        OshiraseID = ws.ToString()
        Dim KaigoPath = GetKaigoPath()
        strCompFile = KaigoPath & "\Guide\Notice\" & "Notice" & OshiraseID & ".txt"

        ' Encoding.Default is the system ANSI code page, so the notice file is decoded with it.
        Using sr As New StreamReader(strCompFile, System.Text.Encoding.Default)
            txt_Oshirase.Text = sr.ReadToEnd()
        End Using

        txt_Oshirase.ScrollBars = ScrollBars.Vertical

    Catch ex As Exception
        MessageBoxViewer.ShowErrorDialog(ex)
        ' Any failure, including a missing notice file, shows the error and then closes the menu
        ' form.
        Me.Close()
    End Try
End Sub

Public Function GetKaigoPath() As String
    Dim strPath As String = Application.StartupPath
    ' Removes as many characters from the end as "\Application" has (12), without checking that
    ' the path ends that way. C:\Kaigo\Application becomes C:\Kaigo. A path shorter than 12
    ' characters makes Substring throw.
    strPath = strPath.Substring(0, strPath.Length - "\Application".Length)
    Return strPath
End Function
#End Region

#Region "ログイン後画面を作成する"
''' <summary>
''' ログイン後画面を作成する
''' </summary>
''' <remarks></remarks>
Private Sub NewMenuLoad()
    ' The change handlers are detached so that setting SelectedIndex while the combos are refilled
    ' does not trigger them. Both exit paths below reattach them.
    RemoveHandler icmb_Login.SelectedIndexChanged, AddressOf icmb_Login_SelectedIndexChanged
    RemoveHandler icmb_MenuHyouji.SelectedIndexChanged, AddressOf icmb_MenuHyouji_SelectedIndexChanged

    'ログイン事業所を設定する
    'ログインボタン横のICMBでログインした事業所を選択中にする
    SetNewLoginOffice()

    setLoginBackColor()

    Dim menuController As New Controller.Menu.MenuController()
    Dim loginOffice As Office = Nothing

    '現在のログイン事業所を取得する
    Try
        ' If the lookup throws BusinessException, the error is shown and loginOffice stays
        ' Nothing. The method then takes the pre-login path below.
        loginOffice = menuController.GetCurrentLoginOffice()
    Catch ex As BusinessException
        MessageBoxViewer.ShowErrorDialog(ex)
    End Try

    'メニュー表示方法を設定する
    SetMenuHyouji()

    '簡易入力バージョンを設定する
    SetZalvariaVersion()

    'お知らせファイルの表示設定
    SetOshirase()

    ' With no login office, the first display type is selected and the pre-login buttons are
    ' applied. The handlers are restored and the method returns early.
    If IsNothing(loginOffice) Then
        '事業所がない場合ログイン前
        icmb_MenuHyouji.SelectedIndex = 0

        'ログイン前の設定を適用する
        SetNewUsableButton()

        '設定が終わったらイベントを復旧させる
        AddHandler icmb_Login.SelectedIndexChanged, AddressOf icmb_Login_SelectedIndexChanged
        AddHandler icmb_MenuHyouji.SelectedIndexChanged, AddressOf icmb_MenuHyouji_SelectedIndexChanged
        Exit Sub
    End If


    ' Selects the first display type whose code equals the office's menu display type. If none
    ' matches, the index 0 set by SetMenuHyouji remains.
    For i As Integer = 0 To icmb_MenuHyouji.Items.Count - 1 Step 1
        If CType(icmb_MenuHyouji.SubItems(i), CodeName).GetCode.Equals(loginOffice.GetMenuShowType) Then
            icmb_MenuHyouji.SelectedIndex = i
            Exit For
        End If
    Next

    'メニュー表示方法が未設定または1ならば事業所選択がフォーカス、それ以外ならログインがフォーカス
    If String.IsNullOrEmpty(loginOffice.GetMenuShowType) OrElse loginOffice.GetMenuShowType = "1" Then
        ' Focus goes to the office-selection combo when the display type is empty or "1". Any
        ' other value puts focus on the login combo.
        Me.ActiveControl = icmb_LoginOffice
    Else
        Me.ActiveControl = icmb_Login
    End If

    '事業所に応じてボタンを表示、押下不可にする
    SetNewUsableButton()

    'イベントを設定するまでに設定が終わっていない場合、メニューが正しくない可能性がある
    '設定が終わったらイベントを復旧させる
    AddHandler icmb_Login.SelectedIndexChanged, AddressOf icmb_Login_SelectedIndexChanged
    AddHandler icmb_MenuHyouji.SelectedIndexChanged, AddressOf icmb_MenuHyouji_SelectedIndexChanged

End Sub
#End Region

#Region "各メニューの表示"

#Region "サービス提供メニュー"
''' <summary>
''' サービス提供メニュー表示
''' </summary>
''' <param name="office">事業所</param>
''' <param name="userCount">期間内利用者数</param>
''' <remarks></remarks>
Private Sub NewServiceButtonShow(ByVal office As Office, ByVal userCount As Integer)



    ' Shows the service menu. The billing controls are moved here because NewSyokiboButtonShow
    ' places the same controls at other coordinates, so each screen must set its own positions.
    ' Each label sits about one pixel below its button and takes the button's place when the
    ' button is hidden.
    Dim menuController As New Controller.Menu.MenuController

    'メニュー背景
    pic_Menu.Visible = True
    pic_Menu.Image = My.Resources.Menu_Service


    btn_NewSeikyuMeisai_Togetu.Location = New Point(281, 154)
    lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Location = New Point(329, 179)

    lbl_NewSeikyuMeisai_Togetu.Location = New Point(281, 155)
    lbl_NewSeikyuMeisai_TogetuHizuke.Location = New Point(324, 181)

    btn_NewSeikyuMeisai_Henrei.Location = New Point(281, 222)
    lbl_NewSeikyuMeisai_Henrei.Location = New Point(281, 223)


    '選択している事業所なし
    If IsNothing(office) Then
        'サービス提供月別外　毎消込月の場合、消込ボタンは使用不可
        btn_NewSeikyuMeisai_Togetu.Visible = False
        lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
        lbl_NewSeikyuMeisai_Togetu.Visible = True
        lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
        lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White

        '返戻ボタンは使用不可
        btn_NewSeikyuMeisai_Henrei.Visible = False
        lbl_NewSeikyuMeisai_Henrei.Visible = True


    Else
        '一般事業所である
        If office.GetOfficeKind.Equals("1") Then

            'サービス毎にループ
            Dim allNana As Boolean = False
            ' allNana ends True only when every service kind code is 43, 46 or AF; the loop stops
            ' at the first other code. For example, {43, AF} gives True and {43, 11} gives False.
            ' An office with no services keeps False and uses the user-count branch.
            For i As Integer = 0 To office.GetOfficeServices.Count - 1


                Select Case CType(office.GetOfficeServices()(i), OfficeService).GetServiceKindCode

                    'なな祭りでない場合、ボタンを使用不可にするため、FALSE指定
                    Case "43", "46", "AF"
                        allNana = True
                    Case Else
                        allNana = False
                        Exit For

                End Select
            Next


            'なな祭り
            If allNana Then

                'サービス提供月別外　毎消込月の場合、消込ボタンは使用不可
                btn_NewSeikyuMeisai_Togetu.Visible = False
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
                lbl_NewSeikyuMeisai_Togetu.Visible = True
                lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
                lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White

                'サービス提供月別外　毎消込月の場合、返戻ボタンは使用不可
                btn_NewSeikyuMeisai_Henrei.Visible = False
                lbl_NewSeikyuMeisai_Henrei.Visible = True


            Else
                '通常事業所
                btn_NewSeikyuMeisai_Togetu.Visible = (userCount > 0)
                btn_NewSeikyuMeisai_Togetu.Enabled = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Enabled = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.BackColor = Color.White
                lbl_NewSeikyuMeisai_Togetu.Visible = (userCount <= 0)
                lbl_NewSeikyuMeisai_TogetuHizuke.Visible = (userCount <= 0)
                lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White


                btn_NewSeikyuMeisai_Henrei.Visible = (userCount > 0)
                lbl_NewSeikyuMeisai_Henrei.Visible = (userCount <= 0)
            End If

            '送信準備ボタン
            btn_NewSoshinJyunbi.Visible = (userCount > 0)
            lbl_NewSoshinJyunbi.Visible = (userCount <= 0)

        Else


            btn_NewSeikyuMeisai_Togetu.Visible = False
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
            lbl_NewSeikyuMeisai_Togetu.Visible = True
            lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True


            btn_NewSeikyuMeisai_Henrei.Visible = False
            lbl_NewSeikyuMeisai_Henrei.Visible = True

            '送信準備
            btn_NewSoshinJyunbi.Visible = False
            lbl_NewSoshinJyunbi.Visible = True
        End If

    End If

    'それ以外のボタンを表示をFALSEで無効
    btn_NewKyufu.Visible = False
    lbl_NewKyufu.Visible = False

    btn_NewNana.Visible = False
    lbl_NewNana.Visible = False

    btn_NewNanaSan.Visible = False
    lbl_NewNanaSan.Visible = False
End Sub
#End Region

#Region "居宅明細メニュー"
''' <summary>
''' 居宅明細メニュー表示
''' </summary>
''' <param name="office">事業所</param>
''' <param name="userCount">期間内利用者数</param>
''' <remarks></remarks>
Private Sub NewKyotakuButtonShow(ByVal office As Office, ByVal userCount As Integer)

    ' Shows the home-care menu without moving any controls. For office kind "1", the write-off
    ' button needs CanBenefitService and at least one user. The first return button needs service
    ' 43 or 46, and the second needs service AF; both also need at least one user.
    Dim menuController As New Controller.Menu.MenuController

    'メニュー背景
    pic_Menu.Visible = True
    pic_Menu.Image = My.Resources.Menu_Kyotaku

    '選択している事業所なし
    If IsNothing(office) Then
        '消込ボタンは存在しない（必ず使用不可）
        btn_NewKyufu.Visible = False
        btn_NewKyufu.Enabled = False
        lbl_NewKyufu.Visible = True

        '返戻ボタンは存在しない（必ず使用不可）
        btn_NewNana.Visible = False
        btn_NewNana.Enabled = False
        lbl_NewNana.Visible = True

        'なな祭りの場合の返戻ボタンは存在しない（必ず使用不可）
        btn_NewNanaSan.Visible = False
        btn_NewNanaSan.Enabled = False
        lbl_NewNanaSan.Visible = True

    Else

        If office.GetOfficeKind.Equals("1") Then
            '一般事業所である

            '消込ボタンは給付と支援以外は使用不可
            btn_NewKyufu.Visible = office.CanBenefitService() AndAlso userCount > 0
            btn_NewKyufu.Enabled = office.CanBenefitService() AndAlso userCount > 0
            ' By De Morgan, this label is visible exactly when the button is hidden. For example,
            ' CanBenefitService True with a user count of 0 hides the button and shows the label.
            lbl_NewKyufu.Visible = (Not office.CanBenefitService()) OrElse Not userCount > 0

            '返戻ボタンは短期のみまたはなな祭り以外は使用不可
            If (office.HasOfficeService("43")) OrElse (office.HasOfficeService("46")) Then
                btn_NewNana.Visible = userCount > 0
                btn_NewNana.Enabled = userCount > 0
                lbl_NewNana.Visible = userCount <= 0
            Else
                btn_NewNana.Visible = False
                btn_NewNana.Enabled = False
                lbl_NewNana.Visible = True
            End If

            If (office.HasOfficeService("AF")) Then
                'なな祭りの場合の返戻ボタンは居宅介護支援の場合使用可能
                btn_NewNanaSan.Visible = userCount > 0
                btn_NewNanaSan.Enabled = userCount > 0
                lbl_NewNanaSan.Visible = userCount <= 0
            Else
                btn_NewNanaSan.Visible = False
                btn_NewNanaSan.Enabled = False
                lbl_NewNanaSan.Visible = True
            End If


            '送信準備ボタン
            btn_NewSoshinJyunbi.Visible = userCount > 0
            lbl_NewSoshinJyunbi.Visible = userCount <= 0

        Else
            '消込ボタンは存在しない
            btn_NewKyufu.Visible = False
            btn_NewKyufu.Enabled = False
            lbl_NewKyufu.Visible = True

            '返戻ボタンは存在しない
            btn_NewNana.Visible = False
            btn_NewNana.Enabled = False
            lbl_NewNana.Visible = True

            'なな祭りの場合の返戻ボタンは存在しない
            btn_NewNanaSan.Visible = False
            btn_NewNanaSan.Enabled = False
            lbl_NewNanaSan.Visible = True

            '送信準備
            btn_NewSoshinJyunbi.Visible = False
            lbl_NewSoshinJyunbi.Visible = True

        End If
    End If
    ' The service-billing controls and their labels are all hidden, along with
    ' lbl_NewHenreiHatena, because this screen does not use them.
    btn_NewSeikyuMeisai_Togetu.Visible = False
    lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
    lbl_NewSeikyuMeisai_Togetu.Visible = False
    lbl_NewSeikyuMeisai_TogetuHizuke.Visible = False
    '返戻ボタンは使用不可
    btn_NewSeikyuMeisai_Henrei.Visible = False
    lbl_NewSeikyuMeisai_Henrei.Visible = False
    lbl_NewHenreiHatena.Visible = False


End Sub
#End Region

#Region "償還メニュー"
''' <summary>
''' 償還メニュー表示
''' </summary>
''' <param name="office">事業所</param>
''' <param name="userCount">期間内利用者数</param>
''' <remarks></remarks>
Private Sub NewSyokiboButtonShow(ByVal office As Office, ByVal userCount As Integer)

    ' Shows the reimbursement menu. It moves the billing controls lower than NewServiceButtonShow
    ' does; for example, the billing button goes to y = 241 instead of 154. The return button and
    ' its label share the same point.
    Dim menuController As New Controller.Menu.MenuController

    'メニュー背景
    pic_Menu.Visible = True
    pic_Menu.Image = My.Resources.Menu_Syokibo

    btn_NewSeikyuMeisai_Togetu.Location = New Point(281, 241)
    lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Location = New Point(329, 266)

    lbl_NewSeikyuMeisai_Togetu.Location = New Point(281, 242)
    lbl_NewSeikyuMeisai_TogetuHizuke.Location = New Point(324, 266)

    btn_NewSeikyuMeisai_Henrei.Location = New Point(281, 304)
    lbl_NewSeikyuMeisai_Henrei.Location = New Point(281, 304)


    '選択している事業所なし
    If IsNothing(office) Then


        'サービス提供月別外　毎消込月の場合、消込ボタンは使用不可
        btn_NewSeikyuMeisai_Togetu.Visible = False
        lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
        lbl_NewSeikyuMeisai_Togetu.Visible = True
        lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
        lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White

        'サービス提供月別外　毎消込月の場合、返戻ボタンは使用不可
        btn_NewSeikyuMeisai_Henrei.Visible = False
        lbl_NewSeikyuMeisai_Henrei.Visible = True

        'それ以外のボタンを表示をFALSEで無効
        btn_NewKyufu.Visible = False
        btn_NewKyufu.Enabled = False
        lbl_NewKyufu.Visible = True

    Else

        If office.GetOfficeKind.Equals("1") Then
            '通常事業所

            'ループ
            Dim allNana As Boolean = False
            ' Uses the same all-codes rule as the service menu: any code other than 43, 46 or AF
            ' ends the loop with False.
            For i As Integer = 0 To office.GetOfficeServices.Count - 1
                Select Case CType(office.GetOfficeServices()(i), OfficeService).GetServiceKindCode

                    '「なな祭り」である場合
                    Case "43", "46", "AF"
                        allNana = True
                    Case Else
                        allNana = False
                        Exit For

                End Select

            Next


            'なな祭り
            If allNana Then

                'サービス提供月別外　毎消込月の場合、消込ボタンは使用不可
                btn_NewSeikyuMeisai_Togetu.Visible = False
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
                lbl_NewSeikyuMeisai_Togetu.Visible = True
                lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
                lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White

                'サービス提供月別外　毎消込月の場合、返戻ボタンは使用不可
                btn_NewSeikyuMeisai_Henrei.Visible = False
                lbl_NewSeikyuMeisai_Henrei.Visible = True

            Else
                '毎月消込月以降利用者なし
                btn_NewSeikyuMeisai_Togetu.Visible = (userCount > 0)
                btn_NewSeikyuMeisai_Togetu.Enabled = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Enabled = (userCount > 0)
                lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.BackColor = Color.White
                lbl_NewSeikyuMeisai_Togetu.Visible = (userCount <= 0)
                lbl_NewSeikyuMeisai_TogetuHizuke.Visible = (userCount <= 0)
                lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White

                '返戻ボタン
                btn_NewSeikyuMeisai_Henrei.Visible = (userCount > 0)
                lbl_NewSeikyuMeisai_Henrei.Visible = (userCount <= 0)
            End If

            '介護給付と支援の場合、消込ボタンを使用可能
            btn_NewKyufu.Visible = office.CanBenefitService() AndAlso userCount > 0
            btn_NewKyufu.Enabled = office.CanBenefitService() AndAlso userCount > 0
            lbl_NewKyufu.Visible = (Not office.CanBenefitService()) OrElse Not userCount > 0

            '送信準備ボタン
            btn_NewSoshinJyunbi.Visible = userCount > 0
            lbl_NewSoshinJyunbi.Visible = userCount <= 0
        Else


            btn_NewSeikyuMeisai_Togetu.Visible = False
            lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
            lbl_NewSeikyuMeisai_Togetu.Visible = True
            lbl_NewSeikyuMeisai_TogetuHizuke.Visible = True
            lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = Color.White


            btn_NewSeikyuMeisai_Henrei.Visible = False
            lbl_NewSeikyuMeisai_Henrei.Visible = True


            'それ以外のボタンを表示をFALSEで無効
            btn_NewKyufu.Visible = False
            btn_NewKyufu.Enabled = False
            lbl_NewKyufu.Visible = True

            '送信準備
            btn_NewSoshinJyunbi.Visible = False
            lbl_NewSoshinJyunbi.Visible = True

        End If
    End If

    'それ以外のボタンを表示をFALSEで無効

    btn_NewNana.Visible = False
    lbl_NewNana.Visible = False

    btn_NewNanaSan.Visible = False
    lbl_NewNanaSan.Visible = False

End Sub
#End Region

#Region "審査メニュー"
''' <summary>
''' 審査メニュー表示
''' </summary>
''' <param name="office">事業所</param>
''' <remarks></remarks>
Private Sub NewSinsaButtonShow(ByVal office As Office)
    ' Shows the review menu. With an office selected, both review buttons are shown and enabled;
    ' with none, they are replaced by their labels. The user count plays no part. All other menu
    ' buttons and their labels are then hidden, including the user ledger and transmission
    ' controls.
    Dim menuController As New Controller.Menu.MenuController

    'メニュー背景
    pic_Menu.Visible = True
    pic_Menu.Image = My.Resources.Menu_Sinsa


    '選択している事業所なし
    If IsNothing(office) Then
        '審査結果受信の場合、使用不可
        btn_NewShinsaKekkaJyusin.Visible = False
        btn_NewShinsaKekkaJyusin.Enabled = False
        lbl_NewShinsaKekkaJyusin.Visible = True

        '審査結果の場合、使用不可
        btn_NewShinsaKekka.Visible = False
        btn_NewShinsaKekka.Enabled = False
        lbl_NewShinsaKekka.Visible = True
    Else
        '審査結果受信ボタン

        btn_NewShinsaKekkaJyusin.Visible = True
        btn_NewShinsaKekkaJyusin.Enabled = True
        lbl_NewShinsaKekkaJyusin.Visible = False


        '審査結果ボタン
        btn_NewShinsaKekka.Visible = True
        btn_NewShinsaKekka.Enabled = True
        lbl_NewShinsaKekka.Visible = False

    End If

    '利用者台帳ボタン
    btn_NewRiyousha.Visible = False
    lbl_NewRiyousha.Visible = False
    lbl_NewYokaigoHatena.Visible = False

    'サービス提供月別ボタン
    btn_NewSeikyuMeisai_Togetu.Visible = False
    lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
    lbl_NewSeikyuMeisai_Togetu.Visible = False
    lbl_NewSeikyuMeisai_TogetuHizuke.Visible = False
    btn_NewSeikyuMeisai_Henrei.Visible = False
    lbl_NewSeikyuMeisai_Henrei.Visible = False

    '消込ボタン
    btn_NewKyufu.Visible = False
    lbl_NewKyufu.Visible = False

    '返戻ボタン（なな+）
    btn_NewNana.Visible = False
    lbl_NewNana.Visible = False

    '返戻ボタン（なな祭り）
    btn_NewNanaSan.Visible = False
    lbl_NewNanaSan.Visible = False

    '送信準備ボタン
    btn_NewSoshinJyunbi.Visible = False
    lbl_NewSoshinJyunbi.Visible = False

    '伝送ボタン
    btn_NewDenso.Visible = False
    lbl_NewSousin_Denso.Visible = False
    lbl_NewDenso.Visible = False

    lbl_NewHenreiHatena.Visible = False

End Sub
#End Region

#End Region


End Class

Imports System.IO
Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Controller.Menu
Imports UI.Menu
Imports Util.Info

''' <summary>
''' メニュー(003)の仕事: 利用者と同じくフォームのコントロールに入力し、ボタンを押す
''' </summary>
Public Class MenuTest

    ''' <summary>
    ''' Looks up the control with this designer name and type on the form by passing both to
    ''' MenuScreensTest.Find. Every test drives the screens through these names, so a renamed
    ''' control breaks the lookups here.
    ''' </summary>
    Private Shared Function C(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return MenuScreensTest.Find(Of T)(form, name)
    End Function

    ''' <summary>
    ''' Expected texts are built by passing the message code and its arguments to
    ''' MenuScreensTest.Message. Assertions therefore compare by code, not by literal wording.
    ''' </summary>
    Private Shared Function Msg(ByVal code As String, ByVal ParamArray args() As String) As String
        Return MenuScreensTest.Message(code, args)
    End Function

    ''' <summary>ボタンを押し、出たメッセージ(答えは answers)を返す</summary>
    Private Shared Function Press(ByVal form As Form, ByVal button As String, ByVal ParamArray answers() As DialogResult) As String
        ' The answerer is created before the click and disposed after it, so it records only the
        ' dialogs this click raises, using the answers given. Joining an empty Messages list gives
        ' "", which callers read as "no dialog appeared".
        Using answerer As New DialogAnswerer(answers)
            ' PerformClick runs the handler synchronously. A form that the handler opens modally
            ' must therefore be handled by the answerer or by a WhenShown timer queued before this
            ' call.
            C(Of Button)(form, button).PerformClick()
            Return String.Join("|", answerer.Messages)
        End Using
    End Function

    ''' <summary>開いたフォーム(T)に、表示されてから action を行う</summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing)
        ' A WinForms Timer ticks on the UI thread's message loop, so it can only fire while a
        ' modal loop or other message pumping is running. That is why every WhenShown is queued
        ' before the call that opens the form, and it polls every 50 ms.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Only a visible instance of T counts, so hidden or left-over
                                   ' forms of the same type are skipped.
                                   Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   ' With ready, the action waits until the form reaches a given
                                   ' state, such as the update screen having finished. With
                                   ' Nothing, it runs as soon as the form is visible.
                                   If form IsNot Nothing AndAlso (ready Is Nothing OrElse ready(form)) Then
                                       ' The timer is disposed before the action runs, so the
                                       ' action runs once. Without this, the timer could tick
                                       ' again inside a modal loop that the action itself opens.
                                       timer.Dispose()
                                       action(form)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>お知らせは起動フォルダ(テストホスト)の ..\Guide\Notice\Notice.txt</summary>
    Private Shared Function NoticeFile() As String
        ' The file sits under the parent of the start folder. For a start path of /x/bin, the
        ' result is /x/TestHost/Guide/Notice/Notice.txt.
        Return Path.Combine(Path.GetDirectoryName(Application.StartupPath), "TestHost", "Guide", "Notice", "Notice.txt")
    End Function

    ''' <summary>新しいデータベースでの起動。ログイン事業所なし</summary>
    Private Shared Function NewStart(Optional ByVal noticeFlag As String = "") As String
        ' The returned folder holds the new database, and callers place update files there.
        Dim folder As String = TestDatabase.CreateNew()
        ' The whole settings file is overwritten, so a NoticeFlag or NoticeCheckDate that an
        ' earlier test saved does not carry over. The default noticeFlag is "", and the
        ' first-start test passes "0".
        File.WriteAllText(Path.Combine(Application.StartupPath, "kaigo_l_v.ini"), "[Setting]" & vbLf & "NoticeFlag=" & noticeFlag & vbLf)
        Directory.CreateDirectory(Path.GetDirectoryName(NoticeFile()))
        ' Forms that earlier tests left to the finalizer are finalized now, not while this start runs its dialogs.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' The notice is rewritten on every start with NOTICE, which the tests compare with the
        ' text the screens show.
        File.WriteAllText(NoticeFile(), NOTICE)
        ' Passing "" leaves no login office: GetLoginOffice then returns Nothing, as
        ' OfficeLedgerTest checks.
        OfficeLedger.GetInstance().SetLoginOffice("")
        ' ToList copies the list first because disposing a form removes it from
        ' Application.OpenForms during the loop. Clearing old menus keeps Menu()'s Single() call
        ' valid.
        For Each form As MenuForm In Application.OpenForms.OfType(Of MenuForm)().ToList()
            form.Dispose()
        Next
        Return folder
    End Function

    ''' <summary>シリアルナンバーの入力を促されたら後にする</summary>
    Private Shared Sub SkipSerialNo()
        ' This must be queued before the step that may ask for the serial number. Pressing
        ' btn_Cancel lets that step go on.
        WhenShown(Of SerialNoForm)(Sub(f) C(Of Button)(f, "btn_Cancel").PerformClick())
    End Sub

    ''' <summary>メニューバーの項目を押し、出たメッセージを返す(答えがなければ見ない)</summary>
    Private Shared Function MenuItem(ByVal form As Form, ByVal name As String, ByVal ParamArray answers() As DialogResult) As String
        Dim found As ToolStripItem = Nothing
        ' The delegate variable is declared before it is assigned so that the lambda can call
        ' itself through it for nested drop-downs.
        Dim search As Action(Of ToolStripItemCollection) = Nothing
        search = Sub(items)
                     For Each item As ToolStripItem In items
                         ' The search does not stop at a match, so if a name occurs twice, the
                         ' last one found depth-first wins.
                         If item.Name = name Then found = item
                         If TypeOf item Is ToolStripMenuItem Then search(DirectCast(item, ToolStripMenuItem).DropDownItems)
                     Next
                 End Sub
        search(C(Of MenuStrip)(form, "mnu_MainMenu").Items)
        ' Without answers, no answerer is installed, and any dialogs must be handled by WhenShown
        ' timers that the caller queued. A name that is not found leaves found as Nothing and
        ' throws at the click.
        If answers.Length = 0 Then
            found.PerformClick()
            Return ""
        End If
        Using answerer As New DialogAnswerer(answers)
            found.PerformClick()
            Return String.Join("|", answerer.Messages)
        End Using
    End Function

    ''' <summary>事業所(種別 kind、サービス種類 services)を登録する。番号はほかのテストと重ならない</summary>
    Private Shared Function Regist(ByVal kind As String, ByVal ParamArray services() As String) As String
        ' The 2 ms pause makes two calls in a row get different HHmmssfff stamps. For example,
        ' kind "1" at 10:15:30.123 gives the number "1101530123".
        Threading.Thread.Sleep(2)
        Dim no As String = kind & DateTime.Now.ToString("HHmmssfff")
        Dim office As New Office(no, "事業所" & no, kind)
        For Each code As String In services
            ' Each service runs from 202401 with the end month 999999 and takes this office's
            ' number.
            office.AddOfficeService(New OfficeService(no, New Business.Master.TO.ServiceKind(code, ""), "202401", "999999", ""), Office.buttonModule.OFFICE_NEW)
        Next
        OfficeLedger.GetInstance().RegistOffice(office)
        Return no
    End Function

    ''' <summary>自社の事業所 A(訪問介護、利用者1人)と B(居宅介護支援だけ、利用者なし)、他社を登録し、A でメニューを開く</summary>
    Private Shared Function OpenMenu(ByRef a As String, ByRef b As String) As String
        NewStart()
        ' A and B are kind "1", which makes them own offices. The kind "3" office registered next
        ' is not, so the menu's office list holds only A and B.
        a = Regist("1", "11")
        b = Regist("1", "43")
        Regist("3", "11")
        OfficeLedger.GetInstance().SetLoginOffice(a)
        Business.Ledger.MUser.UserLedger.GetInstance().RegistUser(New Business.Ledger.MUser.TO.User("0000000001", "利用者", "131016"))
        ' The last login number points at A, so the menu opens with A selected at index 0.
        ApplicationInfo.GetInstance().SetLastLoginNo(a)
        Dim form As New MenuForm()
        form.Show()
        ' The serial-number prompt is queued after Show and before InitializeApplication, which is
        ' where startup raises its dialogs.
        SkipSerialNo()
        Using answerer As New DialogAnswerer()
            form.InitializeApplication()
            Return String.Join("|", answerer.Messages)
        End Using
    End Function

    Private Const NOTICE As String = "お知らせです。"

    Private Shared Function Menu() As MenuForm
        ' Single throws when zero or several menus are open. This is why NewStart disposes old
        ' menus and each test disposes its own.
        Return Application.OpenForms.OfType(Of MenuForm)().Single()
    End Function

    <Fact>
    Public Sub FirstStartSetsThePasswordAndLaterStartsLogIn()
        NewStart("0")
        ' A new database starts without a password.
        Assert.False(New LoginController().HasPassword())
        Dim setForm As New SetPassWordForm()
        setForm.Show()
        Dim enter = Function(first As String, second As String)
                        C(Of TextBox)(setForm, "ied_Password1").Text = first
                        C(Of TextBox)(setForm, "ied_Password2").Text = second
                        Return Press(setForm, "btn_Action")
                    End Function
        ' Each of the four rejected entries returns its own message code, and none of them stores
        ' a password, as the next line checks.
        Assert.Equal({Msg("WKN301"), Msg("WKW005"), Msg("WKN306"), Msg("WKW006")},
                     {enter("", ""), enter("abc", "abc"), enter("ABCDEFGH", "ABCDEFGH"), enter("password1", "password2")})
        Assert.False(New LoginController().HasPassword())

        ' 正しく入れるとメニューが開き、お知らせが出る。「今月は表示しない」を付けて閉じる
        Dim shownNotice As String = Nothing
        ' The notice form opens during the successful entry, so its handler has to be queued
        ' first. It keeps the shown text, ticks the box and closes the form.
        WhenShown(Of NoticeForm)(Sub(f)
                                     shownNotice = C(Of TextBox)(f, "ied_Notice").Text
                                     C(Of CheckBox)(f, "Chk_NoticeHyoji").Checked = True
                                     C(Of Button)(f, "btn_Close").PerformClick()
                                 End Sub)
        SkipSerialNo()
        ' "" means the correct entry raised no message dialog.
        Assert.Equal("", enter("password1", "password1"))
        Assert.False(setForm.Visible)
        Assert.True(Menu().Visible)
        Assert.Equal(NOTICE, shownNotice)
        ' 読み終えたお知らせのファイルは閉じてあり、次のお知らせに置き換えられる
        File.WriteAllText(NoticeFile(), NOTICE)
        Dim flags As String = File.ReadAllText(Path.Combine(Application.StartupPath, "kaigo_l_v.ini"))
        Assert.Contains("NoticeFlag=1", flags)
        Assert.Contains("NoticeCheckDate=" & Util.DateUtil.ToDominicalMonth(DateTime.Now), flags)
        ' The menu is disposed so that the login below opens the only MenuForm that Menu() will
        ' find.
        Menu().Dispose()

        ' 次の起動はログイン。お知らせは今月もう出ない
        Dim login As New LoginForm()
        login.Show()
        Dim tryLogin = Function(password As String)
                        C(Of TextBox)(login, "ied_Password").Text = password
                        Return Press(login, "btn_Login")
                    End Function
        ' Only the third attempt opens the menu, so the one queued prompt handler serves it.
        SkipSerialNo()
        Assert.Equal({Msg("WKN301"), Msg("WKW004"), ""}, {tryLogin(""), tryLogin("password2"), tryLogin("password1")})
        Assert.False(login.Visible)
        Assert.True(Menu().Visible)
        Menu().Dispose()
        setForm.Dispose()
        login.Dispose()
    End Sub

    <Fact>
    Public Sub MenuStartRunsTheUpdateElseOffersTheMonthlyOptimisation()
        ' 更新ファイルに未実行の SQL があれば MDB 更新だけ(ひと月過ぎていても最適化は案内しない)
        Dim folder As String = NewStart()
        ' The update folder and Download=false are appended to the settings file that CreateNew
        ' wrote.
        File.AppendAllText(TestDatabase.IniFile, "Update=" & folder & vbLf & "[Setting]" & vbLf & "Download=false" & vbLf)
        ' The update file holds one SQL statement, with id t1, that has not been run yet.
        File.WriteAllText(Path.Combine(folder, "Kaigo_L_Update.xml"), "<Kaigo_L_Update><Sql id=""t1"">CREATE TABLE UpdateTest (A)</Sql></Kaigo_L_Update>")
        ' Setting the last optimisation two months back makes it more than a month old.
        ApplicationInfo.GetInstance().SetLastOptimizationDate(Util.DateUtil.ToDominicalDate(DateTime.Now.AddMonths(-2)))
        Dim updateMessage As String = Nothing
        ' The ready check waits until btn_Exit is enabled and btn_Start is disabled before it
        ' reads the message and exits.
        WhenShown(Of MDBUpdateForm)(Sub(f)
                                        updateMessage = C(Of Label)(f, "lbl_Message1").Text
                                        C(Of Button)(f, "btn_Exit").PerformClick()
                                    End Sub, Function(f) C(Of Button)(f, "btn_Exit").Enabled AndAlso Not C(Of Button)(f, "btn_Start").Enabled)
        Dim form As New MenuForm()
        form.Show()
        SkipSerialNo()
        ' The Yes answer is offered, but the assertion requires that no dialog appears, so startup
        ' offers no optimisation while an update runs.
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            Assert.Equal(0, form.ProUpdateCheck())
            form.InitializeApplication()
            Assert.Empty(answerer.Messages)
        End Using
        Assert.Equal("ＭＤＢ更新が完了しました。", updateMessage)
        ' After the run, CanUpdateMDB is false, so the same SQL is not offered again.
        Assert.False(New MenuController().CanUpdateMDB())
        ' 自動ダウンロードを切っている知らせ、お知らせの文、事業所がないこと
        Assert.True(C(Of Label)(form, "lbl_NetStatus").Visible)
        ' The expected text comes from GetUIMessage2 for IK0001, not from Msg.
        Assert.Equal(Util.Resource.UIMessageResource.GetInstance().GetUIMessage2("IK0001").GetMessage(), C(Of Label)(form, "lbl_NetStatus").Text)
        Assert.Equal(NOTICE, C(Of TextBox)(form, "txt_Oshirase").Text)
        Assert.Equal(0, C(Of ComboBox)(form, "icmb_LoginOffice").Items.Count)
        form.Dispose()

        ' 次の起動では更新がなく、前の最適化からひと月過ぎているので案内する
        form = New MenuForm()
        form.Show()
        SkipSerialNo()
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            form.InitializeApplication()
            ' The Yes answer goes to the first dialog, QKC005, and then IKI014 follows.
            Assert.Equal({Msg("QKC005"), Msg("IKI014")}, answerer.Messages)
        End Using
        ' Optimising records today as the new date.
        Assert.Equal(Util.DateUtil.ToDominicalDate(DateTime.Now), ApplicationInfo.GetInstance().GetLastOptimizationDate())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub OfficeChoiceSetsTheButtonsAndKeepsItsLayout()
        Dim a As String = Nothing, b As String = Nothing
        Assert.Equal("", OpenMenu(a, b))
        Dim form As MenuForm = Menu()
        Dim offices As ComboBox = C(Of ComboBox)(form, "icmb_LoginOffice")
        Dim layouts As ComboBox = C(Of ComboBox)(form, "icmb_MenuHyouji")
        ' The result is a 0/1 string for six buttons in a fixed order. For example, "1,0,1,1,1,1"
        ' means that only btn_KyufuKanri is disabled.
        Dim enabled = Function() String.Join(",", From name In {"btn_SeikyuMeisai", "btn_KyufuKanri", "btn_Saishinsa", "btn_SoshinJyunbi", "btn_Denso", "btn_ShinsaKekka"}
                                                  Select If(C(Of Button)(form, name).Enabled, "1", "0"))
        ' 自社の事業所だけが並び、A が選ばれている。A は訪問介護で利用者がいる(給付管理はできない)
        Assert.Equal({a & "　　事業所" & a, b & "　　事業所" & b}, offices.Items.Cast(Of String)())
        Assert.Equal(0, offices.SelectedIndex)
        Assert.Equal("1,0,1,1,1,1", enabled())
        Assert.Contains(a, form.Text)

        ' B は居宅介護支援だけで利用者がいない。画面の形を B で替えると B に残る
        offices.SelectedIndex = 1
        Assert.Equal(b, ApplicationInfo.GetInstance().GetLastLoginNo())
        Assert.Contains(b, form.Text)
        ' For B, only btn_Denso and btn_ShinsaKekka stay enabled.
        Assert.Equal("0,0,0,0,1,1", enabled())
        ' Choosing layout 2 saves a menu show type on B, which the next line reads back.
        layouts.SelectedIndex = 2
        Dim code As String = OfficeLedger.GetInstance().GetOffice(b).GetMenuShowType()
        Assert.False(String.IsNullOrEmpty(code))

        ' A は元の形、新しい形の事業所選び(icmb_Login)で B に戻ると B の形
        offices.SelectedIndex = 0
        ' A has no saved type, so its layout is at index 0.
        Assert.Equal(0, layouts.SelectedIndex)
        Dim newOffices As ComboBox = C(Of ComboBox)(form, "icmb_Login")
        ' This combo lists "number:name" items, which differs from the full-width spacing used in
        ' icmb_LoginOffice.
        newOffices.SelectedIndex = newOffices.Items.IndexOf(b & ":事業所" & b)
        Assert.Equal(2, layouts.SelectedIndex)
        Assert.Equal(code, OfficeLedger.GetInstance().GetLoginOffice().GetMenuShowType())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub MenuButtonsOpenTheirScreensAndTheMenuComesBack()
        Dim a As String = Nothing, b As String = Nothing
        OpenMenu(a, b)
        Dim form As MenuForm = Menu()
        ' 請求明細書は単位数マスタがないと開かない
        Assert.Equal(Msg("WKW049"), Press(form, "btn_SeikyuMeisai"))
        Assert.True(form.Visible)

        ' 台帳 → 事業所: メニューが隠れ、台帳を閉じると戻る
        WhenShown(Of DaichoMenuForm)(Sub(f) C(Of Button)(f, "btn_Jigyousyo").PerformClick())
        C(Of Button)(form, "btn_Daicho").PerformClick()
        Dim ledger As Form = Application.OpenForms.OfType(Of UI.Ledger.OfficeLedgerControl)().Single()
        Assert.False(form.Visible)
        ' Closing the office ledger makes the hidden menu visible again.
        ledger.Close()
        Assert.True(form.Visible)

        ' パスワード変更: 今のパスワードが違えば WKW007 で欄が赤くなり画面に残る。合えば確かめて替え、閉じる
        Call New LoginController().SetPassword("password1")
        Dim messages As New List(Of String)
        Dim states As New List(Of Boolean)
        ' The first attempt uses the wrong current password and records the message and whether
        ' the field turned pink. The second handler is queued from within the first, so it can
        ' fire only after that attempt.
        WhenShown(Of ChangePassWordForm)(Sub(f)
                                             C(Of TextBox)(f, "ied_Password1").Text = "password9"
                                             C(Of TextBox)(f, "ied_Password2").Text = "newpass22"
                                             C(Of TextBox)(f, "ied_Password3").Text = "newpass22"
                                             messages.Add(Press(f, "btn_Action"))
                                             states.Add(C(Of TextBox)(f, "ied_Password1").BackColor = Drawing.Color.Pink)
                                             ' 画面に残っていれば、ダイアログのループが次に回ったときにまだ開いている
                                             WhenShown(Of ChangePassWordForm)(Sub(g)
                                                                                  C(Of TextBox)(g, "ied_Password1").Text = "password1"
                                                                                  ' The confirmation raised by the correct password is
                                                                                  ' answered Yes. Then Visible false shows the form
                                                                                  ' has closed.
                                                                                  messages.Add(Press(g, "btn_Action", DialogResult.Yes))
                                                                                  states.Add(g.Visible)
                                                                              End Sub)
                                         End Sub)
        ' No answers are passed because both dialogs are handled by the queued timers.
        MenuItem(form, "mnu_ChangePassWord")
        Assert.Equal({Msg("WKW007"), Msg("QKC006")}, messages)
        Assert.Equal({True, False}, states)
        Call New LoginController().Authenticate("newpass22")
        form.Dispose()
    End Sub

    <Fact>
    Public Sub HelpShowsTheSupportInformationAndTakesTheSerialNumber()
        Dim a As String = Nothing, b As String = Nothing
        OpenMenu(a, b)
        Dim form As MenuForm = Menu()
        ' マスタのサイトは KDS_Constant.ini がなければ EK0003
        Assert.Equal(Msg("EK0003"), MenuItem(form, "mnu_MasterHP", DialogResult.OK))

        ' サポート情報: 環境をコピーし、シリアルナンバーは半角数字6桁で9から
        Dim common As String = Path.Combine(Path.GetDirectoryName(ApplicationInfo.GetInstance().GetKaigoPath()), "Common")
        ' The flag records whether the test created the folder. Finally then deletes the whole
        ' folder only in that case, and otherwise only SerialNo.txt.
        Dim made As Boolean = Not Directory.Exists(common)
        Directory.CreateDirectory(common)
        Dim messages As New List(Of String)
        Try
            WhenShown(Of SupportForm)(Sub(f)
                                          messages.Add(Press(f, "btn_Copy"))
                                          WhenShown(Of SerialNoForm)(Sub(serial)
                                                                         ' The inputs are five digits, one with a letter, one
                                                                         ' starting with 8, and a valid one. The first three
                                                                         ' give WKW099, and the last gives "".
                                                                         For Each no As String In {"12345", "12a456", "812345", "912345"}
                                                                             C(Of TextBox)(serial, "ipm_SerialNo").Text = no
                                                                             messages.Add(Press(serial, "btn_Set"))
                                                                         Next
                                                                     End Sub)
                                          ' The serial handler is queued before this click opens
                                          ' its form. After it returns, the support form is
                                          ' closed.
                                          C(Of Button)(f, "btn_SerialNo").PerformClick()
                                          f.Close()
                                      End Sub)
            MenuItem(form, "mnu_Suport")
            Assert.Equal({Msg("IK0003"), Msg("WKW099"), Msg("WKW099"), Msg("WKW099"), ""}, messages)
            ' The value accepted last is read back from storage.
            Assert.Equal("912345", New KDS_DL_SUPPORT.SupportDao().SerialNoGet().SerialNo)
        Finally
            If made Then Directory.Delete(common, True) Else File.Delete(Path.Combine(common, "SerialNo.txt"))
        End Try
        form.Dispose()
    End Sub

    <Fact>
    Public Sub TrialCheckInformsByItsEndDates()
        Dim a As String = Nothing, b As String = Nothing
        OpenMenu(a, b)
        Dim form As MenuForm = Menu()
        Dim cautions As Integer = 0
        ' Both end dates are written to every TrialLimit row, and then the menu's check runs
        ' inside an answerer that collects its messages.
        Dim check = Function(tsd As String, manage As String)
                        Using conn As IDbConnection = DAO.ConnectionFactory.GetOpenConnection()
                            DAO.DbCommandUtil.CreateCommand(conn, "UPDATE TrialLimit SET TsdYmd = ?, ManageTsdYmd = ?", tsd, manage).ExecuteNonQuery()
                        End Using
                        Using answerer As New DialogAnswerer()
                            form.checkTimeLimit(Nothing)
                            Return String.Join("|", answerer.Messages)
                        End Using
                    End Function
        ' The caution form is counted and closed each time it appears; across the four checks it
        ' must appear once.
        WhenShown(Of TrialMasterDataLimitCautionForm)(Sub(f)
                                                          cautions += 1
                                                          C(Of Button)(f, "btn_Close").PerformClick()
                                                      End Sub)
        ' The date is today shifted by days, in yyyyMMdd. For example, -3 gives the date three
        ' days before today.
        Dim ymd = Function(days As Integer) DateTime.Today.AddDays(days).ToString("yyyyMMdd")
        Dim japanese = Function(days As Integer) Util.DateUtil.ToJapaneseDate(ymd(days))
        ' 試用版でない / 試用期間の最終日 / 終了後 / 期間内だが試用版マスタの期限後
        Assert.Equal({"", Msg("IKI019", japanese(0)), Msg("IKI020", japanese(-3)), ""},
                     {check("", ""), check(ymd(0), ymd(0)), check(ymd(-3), ymd(0)), check(ymd(1), ymd(-1))})
        Assert.Equal(1, cautions)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub TrialUpdateClosesTheUpdateWindowAndGivesBackTheMenu()
        ' 試用期間中の起動時の MDB 更新: 残り期間を知らせると更新の画面は閉じ、メニューは使える
        Dim folder As String = NewStart()
        File.AppendAllText(TestDatabase.IniFile, "Update=" & folder & vbLf & "[Setting]" & vbLf & "Download=false" & vbLf)
        File.WriteAllText(Path.Combine(folder, "Kaigo_L_Update.xml"), "<Kaigo_L_Update><Sql id=""t2"">CREATE TABLE TrialUpdateTest (A)</Sql></Kaigo_L_Update>")
        ' The trial ends ten days from today in both columns, so startup is inside the trial
        ' period.
        Dim tsd As String = DateTime.Today.AddDays(10).ToString("yyyyMMdd")
        Using conn As IDbConnection = DAO.ConnectionFactory.GetOpenConnection()
            DAO.DbCommandUtil.CreateCommand(conn, "UPDATE TrialLimit SET TsdYmd = ?, ManageTsdYmd = ?", tsd, tsd).ExecuteNonQuery()
        End Using
        Dim form As New MenuForm()
        form.Show()
        SkipSerialNo()
        Using answerer As New DialogAnswerer()
            form.InitializeApplication()
            ' 更新の画面とメニューがそれぞれ知らせる
            Dim notice As String = Msg("IKI019", Util.DateUtil.ToJapaneseDate(tsd))
            Assert.Equal({notice, notice}, answerer.Messages)
        End Using
        ' The menu is usable again once the update window has closed.
        Assert.True(form.Enabled)
        Assert.False(New MenuController().CanUpdateMDB())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ClosedDialogsAreDisposedSoNoFinalizerLaysOutTheirOwner()
        ' Mono では、閉じて捨てたダイアログを終了処理スレッドが片付けるときにオーナーを並べ直し、落ちる
        Dim a As String = Nothing, b As String = Nothing
        OpenMenu(a, b)
        Dim form As MenuForm = Menu()
        Dim dialogs As New List(Of Form)
        ' Each dialog is recorded before its button is pressed, so that its disposal can be
        ' checked later.
        Dim closeWith = Sub(dialog As Form, button As String)
                            dialogs.Add(dialog)
                            C(Of Button)(dialog, button).PerformClick()
                        End Sub
        ' Backup and restore both open BackupRestoreForm, so a handler is queued again for each
        ' item.
        For Each item As String In {"mnu_BackUp", "mnu_Restore"}
            WhenShown(Of UI.Maintenance.BackupRestoreForm)(Sub(f) closeWith(f, "btn_Cancel"))
            MenuItem(form, item)
        Next
        WhenShown(Of ChangePassWordForm)(Sub(f) closeWith(f, "btn_Cancel"))
        MenuItem(form, "mnu_ChangePassWord")

        ' 保険者台帳のサービス限度額(台帳メニューと同じ開き方)
        InsuranceLedgerTest.RegistInsurers({"131016", "201910", "千代田区", "01"})
        Dim ledger As New UI.Ledger.InsuranceLedgerControl()
        ledger.Show(form, New UI.CommonInfo(), form)
        InsuranceLedgerTest.PickInsurer(ledger, 0)
        ' Selecting row 0 makes btn_Shusei open the service entry of the insurer that was just
        ' registered.
        C(Of DataGridView)(ledger, "spr_ServiceList").CurrentCell = C(Of DataGridView)(ledger, "spr_ServiceList").Rows(0).Cells(0)
        WhenShown(Of UI.Ledger.InsuranceServiceInfoForm)(Sub(f) closeWith(f, "btn_Cancel"))
        C(Of Button)(ledger, "btn_Shusei").PerformClick()
        ' Closing the ledger raises a confirmation, which is answered Yes.
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            ledger.Close()
        End Using

        ' The four dialogs are backup, restore, password change and insurance service info.
        Assert.Equal({True, True, True, True}, dialogs.Select(Function(dialog) dialog.IsDisposed))
        ' Dropping the references lets the collection run the finalizers now. DoEvents then
        ' handles any messages they queued while the menu is still open.
        dialogs.Clear()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Application.DoEvents()
        Assert.True(form.Visible)
        form.Dispose()
    End Sub

End Class

Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Business.Ledger.MInsurance
Imports Business.Ledger.MInsurance.TO
Imports Controller.Ledger
Imports CustomControl
Imports DAO
Imports UI
Imports UI.Ledger

''' <summary>
''' 保険者台帳(UI.Ledger.InsuranceLedgerControl)の仕事を、メニューと同じ開き方で画面から行う
''' </summary>
Public Class InsuranceLedgerTest

    ''' <summary>
    ''' The screen under test, replaced by each Open; C, Toolbar, Click and Pick all act on it, so
    ''' every test calls Open first.
    ''' </summary>
    Private screen As InsuranceLedgerControl
    Private menu As MenuScreensTest.MenuStandIn
    ''' <summary>
    ''' Reads the database apart from the screen, to check what a save or delete actually stored.
    ''' </summary>
    Private ReadOnly controller As New InsuranceLedgerController()

    Private Function C(Of T As Control)(ByVal name As String) As T
        Return MenuScreensTest.Find(Of T)(screen, name)
    End Function

    Private Shared Function Message(ByVal code As String, ByVal ParamArray args() As String) As String
        Return MenuScreensTest.Message(code, args)
    End Function

    ''' <summary>新しいデータベースに保険者を登録し(district: 地域区分、空なら無し)、画面を開く</summary>
    Private Sub Open(ByVal ParamArray insurers()() As String)
        ' A fresh database per test, so insurers from earlier tests never shift the rows that Pick
        ' selects by index.
        TestDatabase.CreateNew()
        RegistInsurers(insurers)
        menu = New MenuScreensTest.MenuStandIn()
        screen = New InsuranceLedgerControl()
        screen.Show(menu, New CommonInfo(), New Form())
    End Sub

    ''' <summary>保険者(番号、開始年月、名称、地域区分)を登録する</summary>
    Friend Shared Sub RegistInsurers(ByVal ParamArray insurers()() As String)
        Dim controller As New InsuranceLedgerController()
        ' Each inner array holds number, start month, name and district code in that order; an
        ' empty district code is passed on unchanged.
        For Each insurer() As String In insurers
            Dim insurance As New Insurance()
            insurance.SetInsuranceNo(insurer(0))
            insurance.SetStartMonth(insurer(1))
            insurance.SetInsuranceName(insurer(2))
            insurance.SetDistrictTypeCode(insurer(3))
            ' The unit prices come from the controller for this district code and "999999", so the
            ' insurer is stored with its district's prices without going through the screen.
            insurance.SetInsuranceAreaPriceList(controller.GetMaxInsuranceAreaPrice(insurer(3), "999999"))
            controller.RegistInsurance(insurance)
        Next
    End Sub

    ''' <summary>ツールバーのボタン(0 閉じる、2 新規作成、4 削除、6 印刷)を押し、出たメッセージを返す</summary>
    Private Function Toolbar(ByVal index As Integer, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim bar As ToolBar = C(Of ToolBar)("tlb_Menu")
        Using answerer As New DialogAnswerer(answers)
            ' The protected OnButtonClick is invoked by reflection with the button at index,
            ' raising ButtonClick as a user's click would.
            GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(index))})
            ' Returned from inside Using; Dispose only stops the timer, so the caller still gets
            ' every message recorded during the click.
            Return answerer.Messages
        End Using
    End Function

    ''' <summary>画面を閉じる(編集中の確認には「はい」)</summary>
    Private Sub CloseScreen()
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            screen.Close()
        End Using
    End Sub

    ''' <summary>ボタンを押し、出たメッセージを返す</summary>
    Private Function Click(ByVal button As String, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Using answerer As New DialogAnswerer(answers)
            ' PerformClick runs the handler at once, so boxes it shows are answered and recorded
            ' before the answerer is disposed.
            C(Of Button)(button).PerformClick()
            Return answerer.Messages
        End Using
    End Function

    Private Function Pick(ByVal index As Integer, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Return PickInsurer(screen, index, answers)
    End Function

    ''' <summary>保険者一覧を開いて index 行目を選ぶ</summary>
    Friend Shared Function PickInsurer(ByVal screen As Form, ByVal index As Integer, ByVal ParamArray answers() As DialogResult) As List(Of String)
        ' The first button inside icmb_Insurer opens the insurer list; DoEvents lets the list be
        ' shown before a row is chosen.
        MenuScreensTest.Find(Of CustomCmbBoxListView)(screen, "icmb_Insurer").Controls.OfType(Of Button)().First().PerformClick()
        Application.DoEvents()
        Using answerer As New DialogAnswerer(answers)
            ' The list is a direct child of the screen; selecting a row loads that insurer, and
            ' any box this raises is answered with answers.
            screen.Controls.OfType(Of ListView)().First().Items(index).Selected = True
            Return answerer.Messages
        End Using
    End Function

    <Fact>
    Public Sub NewInsurerIsSavedWithDefaultsAndUnitPricesOfItsDistrict()
        Open()
        Toolbar(2)
        ' 区分支給限度基準額の既定値とサービス種類の行
        Assert.Equal("16765", C(Of CustomNumber)("inm_Kaigo1").Text)
        Assert.Equal(34, C(Of DataGridView)("spr_ServiceList").RowCount)
        C(Of CustomTextBox)("ied_No").Text = "131016"
        C(Of CustomTextBox)("ied_Meisyo").Text = "千代田区"
        ' 地域区分を選ぶと、その地域の単位数単価が選べる
        C(Of CustomComboBox)("icmb_ChiikiKubun").SelectedIndex = 1
        Dim a2 As CustomComboBox = C(Of CustomComboBox)("icmb_ServiceKindA2")
        ' With the district chosen, A2 offers these three prices and preselects the last one;
        ' index 0 is then picked and must come back after reloading.
        Assert.Equal({"11.40円(人件費割合70%)", "11.10円(人件費割合55%)", "10.90円(人件費割合45%)"}, a2.Items.Cast(Of String)().ToArray())
        Assert.Equal("10.90円(人件費割合45%)", a2.Text)
        a2.SelectedIndex = 0
        Assert.Empty(Click("btn_Touroku"))

        ' No month was entered, so "201504" is the month the new entry started with; it shows
        ' again as 平成27年04月 after picking.
        Dim saved As Insurance = controller.GetInsurance("131016", "201504")
        Assert.Equal({"千代田区", "999999", "1", "01"}, {saved.GetInsuranceName(), saved.GetEndMonth(), saved.GetInsuranceTypeCode(), saved.GetDistrictTypeCode()})
        ' One stored service per grid row (34) and 15 area prices, of which A2 keeps payroll type
        ' code "1" from the price picked at index 0.
        Assert.Equal(34, saved.GetInsuranceServices().Count)
        Assert.Equal(15, saved.GetInsuranceAreaPriceList().Count)
        Assert.Equal("1", saved.GetInsuranceAreaPriceList().Cast(Of Business.Master.TO.InsuranceDistrictCost)().First(Function(cost) cost.GetServiceKindCode() = "A2").GetPayrollTypeCode())

        ' 一覧から選ぶと表示される
        Pick(0)
        Assert.Equal("131016", C(Of CustomTextBox)("ied_No").Text)
        Assert.Equal("平成27年04月", C(Of CustomDateTime)("icmb_NengetsuEra").JapaneseDate)
        Assert.Equal("11.40円(人件費割合70%)", a2.Text)
        CloseScreen()
    End Sub

    <Fact>
    Public Sub SaveChecksEveryInput()
        ' An existing insurer 131016 starting 201504, so that a new entry with the same number and
        ' month can be refused.
        Open({"131016", "201504", "千代田区", ""})
        Toolbar(2)
        Dim no As CustomTextBox = C(Of CustomTextBox)("ied_No")
        Dim name As CustomTextBox = C(Of CustomTextBox)("ied_Meisyo")
        Dim month As CustomDateTime = C(Of CustomDateTime)("icmb_NengetsuEra")
        ' Each case changes some inputs, and the next save must show exactly its one message;
        ' changes carry over, so order matters: "131016" again gives WKN301 while the name is
        ' still empty.
        Dim cases As New List(Of KeyValuePair(Of Action, String)) From {
            New KeyValuePair(Of Action, String)(Sub() no.Text = "", Message("WKN301")),
            New KeyValuePair(Of Action, String)(Sub() no.Text = "1310 6", Message("WKN302")),
            New KeyValuePair(Of Action, String)(Sub() no.Text = "13101", Message("WKN303", "6")),
            New KeyValuePair(Of Action, String)(Sub() no.Text = "131017", Message("WKN013")),
            New KeyValuePair(Of Action, String)(Sub() no.Text = "131016", Message("WKN301")),
            New KeyValuePair(Of Action, String)(Sub()
                                                    ' The name is filled in, and the month 平成12年03月 then
                                                    ' gives WKN304 with 平成12年04月 as its argument.
                                                    name.Text = "千代田区"
                                                    month.JapaneseDate = "平成12年03月"
                                                End Sub, Message("WKN304", "平成12年04月")),
            New KeyValuePair(Of Action, String)(Sub() month.JapaneseDate = "平成27年04月", Message("WKN014")),
            New KeyValuePair(Of Action, String)(Sub()
                                                    ' A different number removes the clash with the
                                                    ' existing insurer; inm_Jigyo 5000 then gives
                                                    ' WKW079, and 5032 gets past that check.
                                                    no.Text = "011002"
                                                    C(Of CustomNumber)("inm_Jigyo").Text = "5000"
                                                End Sub, Message("WKW079")),
            New KeyValuePair(Of Action, String)(Sub()
                                                    C(Of CustomNumber)("inm_Jigyo").Text = "5032"
                                                    C(Of CustomComboBox)("icmb_ChiikiKubun").SelectedIndex = 6
                                                    ' District index 6 with no AF price chosen makes
                                                    ' WKN301 point at the empty AF combo, which is
                                                    ' coloured pink; once AF is chosen, the district is
                                                    ' stored as "06".
                                                    C(Of CustomComboBox)("icmb_ServiceKindAF").SelectedIndex = -1
                                                End Sub, Message("WKN301"))}
        For Each check As KeyValuePair(Of Action, String) In cases
            check.Key.Invoke()
            Assert.Equal({check.Value}, Click("btn_Touroku"))
        Next
        Assert.Equal(Color.Pink, C(Of CustomComboBox)("icmb_ServiceKindAF").BackColor)
        C(Of CustomComboBox)("icmb_ServiceKindAF").SelectedIndex = 0
        Assert.Empty(Click("btn_Touroku"))
        Assert.Equal("06", controller.GetInsurance("011002", "201504").GetDistrictTypeCode())
        CloseScreen()
    End Sub

    <Fact>
    Public Sub PeriodsOfAnInsurerKeepTheirHistory()
        Open({"131016", "201504", "千代田区", ""})
        Dim month As CustomDateTime = C(Of CustomDateTime)("icmb_NengetsuEra")
        ' 最新の期間の開始年月を後ろにすると新しい期間になり、これまでの期間は前月で閉じる
        Pick(0)
        ' 令和01年10月 is 201910, later than 201504, so a new period 201910-999999 is added and the
        ' old one now ends at 201909.
        month.JapaneseDate = "令和01年10月"
        Assert.Empty(Click("btn_Touroku"))
        Assert.Equal({"201910-999999", "201504-201909"}, Periods())

        ' 最新の期間は登録済みの開始年月より前にできない
        Pick(0)
        ' 平成31年04月 (201904) is before the latest start 201910, so WK0006; Cancel then asks QKC002,
        ' and Yes drops the edit.
        month.JapaneseDate = "平成31年04月"
        Assert.Equal({Message("WK0006")}, Click("btn_Touroku"))
        Assert.Equal({Message("QKC002")}, Click("btn_Cancel", DialogResult.Yes))

        ' 過去の期間: 番号は変えられず削除もできない。開始年月は後ろにできず、前にはできる
        Pick(1)
        Assert.False(C(Of CustomTextBox)("ied_No").Enabled)
        Assert.False(C(Of ToolBar)("tlb_Menu").Buttons(4).Enabled)
        month.JapaneseDate = "平成28年04月"
        ' 平成28年04月 is later than this period's start and gives WKW091; 平成26年04月 (201404) is
        ' earlier and is saved with the end 201909 kept.
        Assert.Equal({Message("WKW091")}, Click("btn_Touroku"))
        month.JapaneseDate = "平成26年04月"
        Assert.Empty(Click("btn_Touroku"))
        Assert.Equal({"201910-999999", "201404-201909"}, Periods())

        ' 最新の期間を削除すると、一つ前の期間が最新になる
        Pick(0)
        ' Only the delete confirmation appears; the remaining period, 201404, then ends at 999999.
        Assert.Equal({Message("QKC063")}, Toolbar(4, DialogResult.Yes))
        Assert.Equal({"201404-999999"}, Periods())
        CloseScreen()
    End Sub

    Private Function Periods() As String()
        Return controller.GetInsurances().Cast(Of Insurance)().Select(Function(i) i.GetStartMonth() & "-" & i.GetEndMonth()).ToArray()
    End Function

    Private Shared Sub AddUser(ByVal column As String, ByVal insuranceNo As String)
        Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
            ' Users is emptied first, so each call leaves at most one user and Nothing leaves
            ' none.
            DbCommandUtil.CreateCommand(conn, "DELETE FROM Users").ExecuteNonQuery()
            If column IsNot Nothing Then
                ' The column name goes into the SQL text and the insurer number is bound to ?; the
                ' user is office 1, user 1.
                DbCommandUtil.CreateCommand(conn, "INSERT INTO Users (OfficeNo, UserNo, " & column & ") VALUES ('1', '1', ?)", insuranceNo).ExecuteNonQuery()
            End If
        End Using
    End Sub

    <Fact>
    Public Sub InsurerInUseIsNotDeleted()
        Open({"131016", "201504", "千代田区", ""})
        ' 利用者の保険者、住所地の保険者、社福軽減の請求先のどれかなら削除できない
        For Each column As String In {"AddressInsuranceNo", "ReductionInsuranceNo"}
            AddUser(column, "131016")
            Assert.False(controller.CanRemoveInsurance("131016"))
        Next
        AddUser("InsuranceNo", "131016")
        Pick(0)
        ' Yes to the delete confirmation is followed by WKW012, and the insurer remains.
        Assert.Equal({Message("QKC063"), Message("WKW012")}, Toolbar(4, DialogResult.Yes))
        Assert.Equal(1, controller.GetInsurances().Count)

        AddUser(Nothing, Nothing)
        ' With no users left, No keeps the insurer and Yes deletes it.
        Assert.Equal({Message("QKC063")}, Toolbar(4, DialogResult.No))
        Assert.Equal(1, controller.GetInsurances().Count)
        Assert.Equal({Message("QKC063")}, Toolbar(4, DialogResult.Yes))
        Assert.Equal(0, controller.GetInsurances().Count)
        CloseScreen()
    End Sub

    <Fact>
    Public Sub CancelAndCloseAskWhileEditing()
        Open({"131016", "201504", "千代田区", ""})
        Pick(0)
        C(Of CustomTextBox)("ied_Meisyo").Text = "変更"
        ' No keeps the edit; Yes clears the form and the selection, and the database keeps the old
        ' name because nothing was saved.
        Assert.Equal({Message("QKC002")}, Click("btn_Cancel", DialogResult.No))
        Assert.Equal("変更", C(Of CustomTextBox)("ied_Meisyo").Text)
        Click("btn_Cancel", DialogResult.Yes)
        Assert.Equal("", C(Of CustomTextBox)("ied_Meisyo").Text)
        Assert.Equal(-1, C(Of CustomCmbBoxListView)("icmb_Insurer").SelectedIndex)
        Assert.Equal("千代田区", controller.GetInsurance("131016", "201504").GetInsuranceName())

        Pick(0)
        ' Closing after a pick asks QKC004; No keeps the screen open, Yes disposes it and raises
        ' UpdateCount to 1, so no CloseScreen follows.
        Assert.Equal({Message("QKC004")}, Toolbar(0, DialogResult.No))
        Assert.False(screen.IsDisposed)
        Assert.Equal(0, menu.UpdateCount)
        Toolbar(0, DialogResult.Yes)
        Assert.True(screen.IsDisposed)
        Assert.Equal(1, menu.UpdateCount)
    End Sub

    ''' <summary>開いたダイアログ(T)に、表示されてから action を行う</summary>
    Private Shared Function WhenShown(Of T As Form)(ByVal action As Action(Of T)) As Timer
        ' Polls every 50 ms for a visible T and stops before running action, so action runs only
        ' once even while its clicks pump messages.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       action(dialog)
                                   End If
                               End Sub
        timer.Start()
        Return timer
    End Function

    <Fact>
    Public Sub ServiceLimitsAreEditedInTheDialog()
        Open({"131016", "201504", "千代田区", "01"})
        Pick(0)
        Dim grid As DataGridView = C(Of DataGridView)("spr_ServiceList")
        grid.CurrentCell = grid.Rows(0).Cells(0)
        Dim messages As New List(Of String)
        Using answerer As New DialogAnswerer(DialogResult.OK)
            ' Scheduled before the click, so the action runs while the dialog opened by btn_Shusei
            ' is showing.
            WhenShown(Of InsuranceServiceInfoForm)(
                Sub(dialog)
                    Dim field = Function(name As String) DirectCast(dialog.Controls.Find(name, True)(0), CustomNumber)
                    Dim ok As Button = DirectCast(dialog.Controls.Find("btn_Touroku", True)(0), Button)
                    Assert.False(field("inm_Shien1").Enabled)
                    ' Three tries in one dialog: 20000 gives WKN015 for service 11 and 要介護1,
                    ' percent 0 gives WKW025, and 90 is accepted, so the row shows 10,000 and 90%.
                    field("inm_Kaigo1").Text = "20000"
                    ok.PerformClick()
                    field("inm_Kaigo1").Text = "10000"
                    field("inm_Percent").Text = "0"
                    ok.PerformClick()
                    field("inm_Percent").Text = "90"
                    ok.PerformClick()
                End Sub)
            C(Of Button)("btn_Shusei").PerformClick()
            messages.AddRange(answerer.Messages)
        End Using
        Assert.Equal({Message("WKN015", "11", "要介護1"), Message("WKW025")}, messages)
        Assert.Equal({"11", "10,000", "90%"}, {CStr(grid.Rows(0).Cells(0).Value), CStr(grid.Rows(0).Cells(3).Value), CStr(grid.Rows(0).Cells(8).Value)})

        ' 保存: 区分支給限度基準額より大きい種類支給限度額は誤り
        C(Of CustomNumber)("inm_Kaigo1").Text = "9000"
        Assert.Equal({Message("WKN015", "11", "要介護1")}, Click("btn_Touroku"))
        C(Of CustomNumber)("inm_Kaigo1").Text = "16765"
        Assert.Empty(Click("btn_Touroku"))
        Dim service As InsuranceService = controller.GetInsurance("131016", "201504").GetInsuranceService("11")
        Assert.Equal({10000, 90}, {service.GetInsuranceServiceKindPayLimitBase().GetNeedOfCare1Amount(), CInt(service.GetBaseServiceExpenseRate())})
        CloseScreen()
    End Sub

    <Fact>
    Public Sub ChangingTheDistrictAsksBeforeReplacingUnitPrices()
        Open({"131016", "201504", "千代田区", "01"})
        Pick(0)
        Dim district As CustomComboBox = C(Of CustomComboBox)("icmb_ChiikiKubun")
        Dim a2 As CustomComboBox = C(Of CustomComboBox)("icmb_ServiceKindA2")
        a2.SelectedIndex = 0
        Using answerer As New DialogAnswerer(DialogResult.No)
            ' Changing the district asks QKW074; No puts index 1 back and keeps the chosen price.
            district.SelectedIndex = 2
            Assert.Equal({Message("QKW074")}, answerer.Messages)
        End Using
        Assert.Equal(1, district.SelectedIndex)
        Assert.Equal("11.40円(人件費割合70%)", a2.Text)
        Using answerer As New DialogAnswerer(DialogResult.Yes)
            ' Yes switches to index 2 and replaces the A2 prices, preselecting 10.72 (45%), and
            ' the district is saved as "02".
            district.SelectedIndex = 2
        End Using
        Assert.Equal("10.72円(人件費割合45%)", a2.Text)
        Assert.Empty(Click("btn_Touroku"))
        Assert.Equal("02", controller.GetInsurance("131016", "201504").GetDistrictTypeCode())
        CloseScreen()
    End Sub

    <Fact>
    Public Sub AreaListOpensInTheSetBrowser()
        Open({"131016", "201504", "千代田区", "01"})
        Dim log As String = Path.GetTempFileName()
        ' The browser set below is expected to write its name and argument to the file named by
        ' KAIGO_HOST_LOG.
        Environment.SetEnvironmentVariable("KAIGO_HOST_LOG", log)
        Dim browser As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../stubs/host/iexplore.exe"))
        File.AppendAllText(TestDatabase.IniFile, "[Setting]" & vbLf & "Browser=" & browser & ",テストブラウザ" & vbLf)
        Pick(0)
        Assert.Empty(Click("btn_ChiikiList"))
        ' Waits at most 40 × 250 ms = 10 s for the log to be written.
        For i As Integer = 1 To 40
            If File.ReadAllText(log).Length > 0 Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.Equal("iexplore.exe " & Util.Info.ApplicationInfo.GetInstance().GetHtmlDirectory() & "Notice/AreaNotice.html", File.ReadAllText(log).Trim())

        ' ブラウザが見つからない
        File.WriteAllText(TestDatabase.IniFile, File.ReadAllText(TestDatabase.IniFile).Replace(browser, browser & ".none"))
        Assert.Equal({Message("EK0005")}, Click("btn_ChiikiList"))
        CloseScreen()
    End Sub

    <Fact>
    Public Sub LedgerSheetPrintsToTheDefaultPrinter()
        Open({"131016", "201504", "千代田区", "01"})
        Pick(0)
        ' One second back, so a print stamped within the same second still counts.
        Dim started As DateTime = DateTime.Now.AddSeconds(-1)
        Assert.Empty(Toolbar(6))
        Assert.True(TestDatabase.PrintedSince(started))
        CloseScreen()
    End Sub

    <Fact>
    Public Sub NameOutsideShiftJisIsMarkedOnLeaving()
        Dim name As New CustomTextBox With {.Text = "千代田区"}
        Assert.True(UIDataValidator.CheckUnicodeCharacterInclude2(name))
        ' The emoji is outside Shift JIS, so the check fails, shows WKN305 and colours the box
        ' pink.
        name.Text = "千代田区😀"
        Using answerer As New DialogAnswerer(DialogResult.OK)
            Assert.False(UIDataValidator.CheckUnicodeCharacterInclude2(name))
            Assert.Equal({Message("WKN305")}, answerer.Messages)
        End Using
        Assert.Equal(Color.Pink, name.BackColor)
    End Sub

    <Fact>
    Public Sub InsurerNumbersCarryACheckDigit()
        Insurance.ValidateInsuranceNo("131016")
        Insurance.ValidateInsuranceNo("011002")
        ' 131017 changes only the last digit, 13101 has five digits and 13101A has a letter; each
        ' of them throws.
        For Each wrong As String In {"131017", "13101", "13101A"}
            Assert.Throws(Of InvalidInsuranceNoException)(Sub() Insurance.ValidateInsuranceNo(wrong))
        Next
    End Sub

End Class

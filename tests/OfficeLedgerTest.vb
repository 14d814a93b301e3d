Imports System.IO
Imports Business
Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Business.Master.TO
Imports DAO
Imports Util.Info

''' <summary>
''' 事業所台帳(OfficeLedger)。OfficeLedger はキャッシュを持つシングルトンなので、テストごとに新しいデータベースと別の事業所番号を使う。
''' </summary>
Public Class OfficeLedgerTest

    ''' <summary>
    ''' The counter is shared by every test in this class, so each office number is new even though
    ''' the ledger keeps its cache.
    ''' </summary>
    Private Shared lastNo As Integer = 0

    Private Shared Function NewOffice(ByVal kind As String, ParamArray services() As OfficeService) As Office
        lastNo += 1
        ' The number is "13" plus eight digits; for example, lastNo 7 gives "1300000007" and the
        ' name "事業所7".
        Dim office As New Office("13" & lastNo.ToString("00000000"), "事業所" & lastNo, kind)
        For Each service As OfficeService In services
            office.AddOfficeService(service, Office.buttonModule.OFFICE_NEW)
        Next
        OfficeLedger.GetInstance().RegistOffice(office)
        Return office
    End Function

    Private Shared Function Service(ByVal code As String, ByVal startMonth As String, ByVal endMonth As String, Optional ByVal syogukaizen As String = "") As OfficeService
        ' The service gets no office number of its own. The months are yyyyMM, and 999999 leaves
        ' the end open.
        Return New OfficeService(Nothing, New ServiceKind(code, ""), startMonth, endMonth, syogukaizen)
    End Function

    ''' <summary>
    ''' This scans GetOffices and returns Nothing when the office is not found, whereas GetOffice
    ''' throws in that case, as checked after removal.
    ''' </summary>
    Private Shared Function StoredOffice(ByVal officeNo As String) As Office
        For Each office As Office In OfficeLedger.GetInstance().GetOffices()
            If office.GetOfficeNo() = officeNo Then Return office
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub RegistReadModifyAndRemoveAnOfficeWithItsServices()
        TestDatabase.CreateNew()
        Dim ledger As OfficeLedger = OfficeLedger.GetInstance()
        ' 43 is open-ended and has a non-empty last argument; 11 ends in 201503.
        Dim registered As Office = NewOffice("1", Service("43", "200904", "999999", "3"), Service("11", "200904", "201503"))
        Dim no As String = registered.GetOfficeNo()

        ' 読込: サービス付きの複製を返し、複製を変えてもキャッシュは変わらない
        Dim office As Office = ledger.GetOffice(no)
        Assert.Equal(2, office.GetOfficeServices().Count)
        Assert.True(office.CanBenefitService())
        office.SetOfficeName("変更")
        office.GetOfficeServices().Clear()
        Assert.Equal(registered.GetOfficeName(), ledger.GetOffice(no).GetOfficeName())
        Assert.Equal(2, ledger.GetOffice(no).GetOfficeServices().Count)

        ' 年月で期間内のサービスだけを返す
        Assert.Equal(2, ledger.GetOfficeServices(no, "201503").Count)
        Assert.Equal(1, ledger.GetOfficeServices(no, "201504").Count)
        Assert.NotNull(ledger.GetOfficeService(no, "11", "201503"))
        Assert.Null(ledger.GetOfficeService(no, "11", "201504"))
        ' Only the 43 service has a non-empty last argument, so the count is 1.
        Assert.Equal(1, ledger.GetOfficeServiceSyoguksnCount())

        ' 更新: データベースとキャッシュの両方が置き換わる
        office.AddOfficeService(Service("73", "201504", "999999"), Office.buttonModule.OFFICE_NEW)
        ledger.ModifyOffice(office)
        Assert.Equal("変更", StoredOffice(no).GetOfficeName())
        Assert.Equal("73", ledger.GetOfficeService(no, "73", "202001").GetServiceKindCode())
        Assert.True(ledger.GetOffice(no).CanBenefitService()) ' 小規模多機能(73)だけでも給付管理票を作る
        Assert.Equal(0, ledger.GetOfficeServiceSyoguksnCount())
        ' 更新のあとで渡した事業所を変えても、キャッシュは保存した内容のまま
        office.SetOfficeName("保存しない")
        Assert.Equal("変更", ledger.GetOffice(no).GetOfficeName())

        ' 削除: サービスも消え、もう読めない
        ledger.RemoveOffice(office)
        Assert.Null(StoredOffice(no))
        Assert.Equal(0, ledger.GetOfficeCount())
        Assert.Throws(Of BusinessException)(Function() ledger.GetOffice(no))
        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            Assert.Equal(0L, DbCommandUtil.CreateCommand(connection, "SELECT COUNT(*) FROM OfficeService").ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub OwnOfficesAndTheLoginOffice()
        TestDatabase.CreateNew()
        Dim ledger As OfficeLedger = OfficeLedger.GetInstance()
        Dim own As Office = NewOffice("1")
        Dim agency As Office = NewOffice("2")
        Dim other As Office = NewOffice("3")

        ' 自社(1)と職業紹介(2)だけが自社事業所。件数は全事業所
        Dim owns As New List(Of String)
        For Each office As Office In ledger.GetOwnOffices()
            owns.Add(office.GetOfficeNo())
        Next
        ' Kinds 1 and 2 come back in the order they were registered; kind 3 is left out.
        Assert.Equal({own.GetOfficeNo(), agency.GetOfficeNo()}, owns.ToArray())
        Assert.Equal(3, ledger.GetOfficeCount())

        ledger.SetLoginOffice(agency.GetOfficeNo())
        Assert.Equal(agency.GetOfficeNo(), ledger.GetLoginOffice().GetOfficeNo())
        ' An office of another company cannot be the login office, so none is set.
        ledger.SetLoginOffice(other.GetOfficeNo())
        Assert.Null(ledger.GetLoginOffice())
        ledger.SetLoginOffice(own.GetOfficeNo())
        ' "" clears the login office that was set on the line before.
        ledger.SetLoginOffice("")
        Assert.Null(ledger.GetLoginOffice())

        ' ない事業所は最後にログインした事業所番号を消す
        ApplicationInfo.GetInstance().SetLastLoginNo(own.GetOfficeNo())
        ' The number does not exist, so the stored last login number is emptied.
        ledger.SetLoginOffice("1399999999")
        Assert.Equal("", ApplicationInfo.GetInstance().GetLastLoginNo())
    End Sub

    <Fact>
    Public Sub MenuDisplayOfOneAndOfAllOffices()
        TestDatabase.CreateNew()
        Dim ledger As OfficeLedger = OfficeLedger.GetInstance()
        Dim first As Office = NewOffice("1")
        Dim second As Office = NewOffice("1")

        ' メニューの表示形態コンボと同じ手順: ログイン事業所の表示形態を変えて保存する
        ledger.SetLoginOffice(first.GetOfficeNo())
        Dim office As Office = ledger.GetLoginOffice()
        ' These are the same three steps the menu's layout combo uses.
        office.SetMenuShowType("3")
        ledger.UpdateOfficeMenuHyouji(office)
        ledger.ModifyOffice(office)
        Assert.Equal("3", StoredOffice(first.GetOfficeNo()).GetMenuShowType())
        Assert.Equal("3", ledger.GetOffice(first.GetOfficeNo()).GetMenuShowType())
        ' An office whose type was not changed keeps the default "1".
        Assert.Equal("1", StoredOffice(second.GetOfficeNo()).GetMenuShowType())

        second.SetMenuShowType("5")
        ledger.UpdateOfficeMenuHyouji(second)
        ' サポート終了後の起動: 全事業所を従来の表示に戻す
        ledger.UpdateAllOfficeMenuHyouji()
        Assert.Equal("1", StoredOffice(first.GetOfficeNo()).GetMenuShowType())
        Assert.Equal("1", StoredOffice(second.GetOfficeNo()).GetMenuShowType())
    End Sub

    <Fact>
    Public Sub ReadsServiceStylesAndEndMonthsKeptInTheDatabase()
        TestDatabase.CreateNew()
        Dim no As String = NewOffice("1", Service("43", "200904", "999999")).GetOfficeNo()
        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            ' Two style rows exist for 200904 (styles 2 and 1) and one for 201001. The service
            ' starting in 200904 reads {"1","2"}, so only its own month is used, in ascending
            ' order.
            DbCommandUtil.CreateCommand(connection, "INSERT INTO OfficeServiceStyle VALUES (?, '43', '200904', '2'), (?, '43', '200904', '1'), (?, '43', '201001', '3')", no, no, no).ExecuteNonQuery()
            ' The row with key "1" returns 202403, and a key with no row returns "".
            DbCommandUtil.CreateCommand(connection, "INSERT INTO KaijoReason VALUES ('1', '202403')").ExecuteNonQuery()
        End Using
        Dim ledger As OfficeLedger = OfficeLedger.GetInstance()
        Assert.Equal(New Object() {"1", "2"}, ledger.GetOfficeServicestyle(ledger.GetOfficeService(no, "43", "202001")).Cast(Of Object)().ToArray())
        Assert.Equal("202403", ledger.GetTkyEndYm("1"))
        Assert.Equal("", ledger.GetTkyEndYm("9"))
    End Sub

    <Fact>
    Public Sub DatabaseFailuresGiveEKB001AndRollBack()
        Dim message As String = Util.Resource.UIMessageResource.GetInstance().GetUIMessage("EKB001").GetMessage()
        Dim ledger As OfficeLedger = OfficeLedger.GetInstance()

        ' 同じサービスを二つ持つ事業所の登録は途中で失敗し、書いたものは残らない
        TestDatabase.CreateNew()
        Dim office As New Office("1399999998", "重複", "1")
        ' The two 43 services share the start month 200904, so the second insert fails after the
        ' first was written. Both counts below stay 0, which shows the first write was rolled
        ' back.
        office.AddOfficeService(Service("43", "200904", "999999", "4"), Office.buttonModule.OFFICE_NEW)
        office.AddOfficeService(Service("43", "200904", "202403"), Office.buttonModule.OFFICE_NEW)
        Assert.Equal(message, Assert.Throws(Of BusinessException)(Sub() ledger.RegistOffice(office)).Message)
        Assert.Equal(0, ledger.GetOfficeCount())
        Assert.Equal(0, ledger.GetOfficeServiceSyoguksnCount())

        ' 表のないデータベースファイル
        File.WriteAllBytes(Path.Combine(TestDatabase.CreateNew(), "Kaigo_L.db"), New Byte() {})
        Assert.Equal(message, Assert.Throws(Of BusinessException)(Function() ledger.GetOfficeCount()).Message)
        Assert.Equal(message, Assert.Throws(Of BusinessException)(Sub() ledger.UpdateAllOfficeMenuHyouji()).Message)
    End Sub

End Class

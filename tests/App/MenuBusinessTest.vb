Imports System.IO
Imports Business.Auth
Imports Business.CarePlan
Imports Business.Converter
Imports Business.Maintenance
Imports Business.Maintenance.TO
Imports Controller.Master
Imports DAO
Imports Util.Info

''' <summary>
''' メニューの業務処理(パスワード、保守、試用期間、引継ぎ、単位数マスタの切替え、件数)
''' </summary>
Public Class MenuBusinessTest

    Private Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
            DbCommandUtil.CreateCommand(conn, sql, values).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>新しいデータベースと、[Path] に足す設定(名前=フォルダ内のファイルかフォルダ)</summary>
    Private Shared Function NewDatabase(ByVal ParamArray paths() As String) As String
        Dim folder As String = TestDatabase.CreateNew()
        For Each key As String In paths
            File.AppendAllText(TestDatabase.IniFile, key & "=" & Path.Combine(folder, key) & vbLf)
        Next
        Return folder
    End Function

    Private Shared Function Ymd(ByVal days As Integer) As String
        Return DateTime.Today.AddDays(days).ToString("yyyyMMdd")
    End Function

    <Fact>
    Public Sub PasswordIsKeptAndChecked()
        NewDatabase()
        Assert.Equal("", New LoginPassword().GetPassword())
        Call New LoginPassword().SetPassword("abcd1234")
        Assert.Equal("abcd1234", New LoginPassword().GetPassword())
        Call New Authenticator().Authenticate("abcd1234")
        Assert.Throws(Of AuthenticationException)(Sub() Call New Authenticator().Authenticate("abcd12345"))
    End Sub

    <Fact>
    Public Sub OptimizeRecordsTheDateAndBackupCopiesTheDatabase()
        Dim folder As String = NewDatabase("Backup")
        Call New LoginPassword().SetPassword("abcd1234")
        MaintenanceManager.GetInstance().OptimizeMDB()
        Assert.Equal(Util.DateUtil.ToDominicalDate(DateTime.Now), ApplicationInfo.GetInstance().GetLastOptimizationDate())
        MaintenanceManager.GetInstance().AutoBackup()
        Dim backup As String = Assert.Single(Directory.GetFiles(Path.Combine(folder, "Backup"), "Kaigo_L_*.db"))
        Assert.Equal(File.ReadAllBytes(ApplicationInfo.GetInstance().GetDatabaseFilePath()), File.ReadAllBytes(backup))
    End Sub

    <Fact>
    Public Sub UpdateScriptRunsOnceAndFailureRollsBack()
        Dim folder As String = NewDatabase("Update")
        Dim manager As MaintenanceManager = MaintenanceManager.GetInstance()
        Dim result As MDBUpdateResult = manager.GetMDBUpdateResult()
        Assert.False(manager.CanUpdateMDB())
        Dim script As String = Path.Combine(folder, "Update", "Kaigo_L_Update.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "<MDBUpdate><Sql id='1'>INSERT INTO CarePlan VALUES ('1300000001', '0000000001', '202604')</Sql>" &
                          "<Sql id='2'>INSERT INTO CarePlan VALUES ('1300000001', '0000000002', '202605')</Sql></MDBUpdate>")
        Assert.True(manager.CanUpdateMDB())
        manager.UpdateMDB()
        Assert.Equal(MDBUpdateState.Complete, result.GetUpdateState())
        Assert.Equal(2, result.GetExecutableSqlCount())
        Assert.Equal(2, result.GetCompleteSqlCount())
        Assert.Equal(2, CarePlanManager.GetInstance().GetTargetMonths().Count)
        Assert.False(manager.CanUpdateMDB())
        manager.UpdateMDB()
        Assert.Equal(MDBUpdateState.Cancel, result.GetUpdateState())

        File.WriteAllText(script, "<MDBUpdate><Sql id='3'>DELETE FROM CarePlan</Sql><Sql id='4'>INSERT INTO NoTable VALUES (1)</Sql></MDBUpdate>")
        Assert.ThrowsAny(Of Exception)(Sub() manager.UpdateMDB())
        Assert.Equal(MDBUpdateState.Failure, result.GetUpdateState())
        Assert.Equal(2, CarePlanManager.GetInstance().GetTargetMonths().Count)
        Assert.True(manager.CanUpdateMDB())
    End Sub

    <Fact>
    Public Sub TrialCheckFollowsTheEndDateAndTheMasterDate()
        NewDatabase()
        Dim manager As MaintenanceManager = MaintenanceManager.GetInstance()
        Assert.Equal(-1, manager.DoTimeLimitCheck())
        Exec("UPDATE TrialLimit SET TsdYmd = ?, ManageTsdYmd = ?", Ymd(0), Ymd(0))
        Assert.Equal(0, manager.DoTimeLimitCheck())
        Assert.Equal(Ymd(0), manager.GetTsdYmd())
        Exec("UPDATE TrialLimit SET TsdYmd = ?, ManageTsdYmd = ?", Ymd(1), Ymd(-1))
        Assert.Equal(-2, manager.DoTimeLimitCheck())
        manager.DoTimeLimitCheck2()
        Assert.Equal("0", manager.GetLimitMasterUse())
        Exec("UPDATE TrialLimit SET TsdYmd = ?", Ymd(-3))
        Assert.Equal(3, manager.DoTimeLimitCheck())
        manager.DoTimeLimitCheck2()
        Assert.Equal("1", manager.GetLimitOfficeLedgerUse())
        Assert.Equal("1", manager.GetLimitMasterUse())
        Assert.Equal("1", manager.GetLimitInsuranceLedgerUse())
    End Sub

    <Fact>
    Public Sub ConversionTakesTheOldDataOver()
        Dim oldFolder As String = NewDatabase()
        Call New LoginPassword().SetPassword("old12345")
        Exec("INSERT INTO CarePlan VALUES ('1300000001', '0000000001', '202604')")
        Dim oldFile As String = ApplicationInfo.GetInstance().GetDatabaseFilePath()

        NewDatabase()
        Assert.Equal(ConvertResult.SUCCESS, ConvertManager.GetInstance().ConvertMDB())
        Assert.True(ApplicationInfo.GetInstance().IsConverted())
        NewDatabase()
        File.AppendAllText(TestDatabase.IniFile, "ZalvariaVer31Mdb=" & Path.Combine(oldFolder, "broken.db") & vbLf)
        File.WriteAllText(Path.Combine(oldFolder, "broken.db"), "not a database file, just some text that is long enough to be read")
        Assert.Equal(ConvertResult.FAILE_INSTALLVER31_ACCESS, ConvertManager.GetInstance().ConvertMDB())
        Assert.False(ApplicationInfo.GetInstance().IsConverted())

        NewDatabase()
        File.AppendAllText(TestDatabase.IniFile, "ZalvariaVer31Mdb=" & oldFile & vbLf)
        Assert.False(ApplicationInfo.GetInstance().IsConverted())
        Assert.Equal(ConvertResult.SUCCESS, ConvertManager.GetInstance().ConvertMDB())
        Assert.True(ApplicationInfo.GetInstance().IsConverted())
        Assert.Equal("old12345", New LoginPassword().GetPassword())
        Assert.Equal(1, CarePlanManager.GetInstance().GetTargetMonths().Count)
    End Sub

    <Fact>
    Public Sub TrialMasterIsSwappedInAndOutAndBack()
        NewDatabase()
        Dim controller As New ServiceMasterController()
        Assert.False(Business.Master.ServiceMaster.GetInstance().IsRegisteredServiceMaster())
        Assert.True(controller.IsSeikiMasterTorigomi())
        Exec("INSERT INTO UnitMaster VALUES ('1', '111111', '202404', 100)")
        Exec("INSERT INTO TrialUnitMaster VALUES ('1', '111111', '202704', 120), ('1', '222222', '202704', 50)")
        Exec("INSERT INTO UnitMasterImport VALUES ('1', '202404', '20240315'), ('9', '202704', '20270201')")
        Assert.True(Business.Master.ServiceMaster.GetInstance().IsRegisteredServiceMaster())
        Assert.False(controller.IsSeikiMasterTorigomi())
        Assert.True(controller.IsImported(True))
        Assert.False(New MedicalCareMasterController().IsImported())
        Assert.Equal("202404", controller.GetImportedDateOfCareService())

        For Each toTrial As Boolean In {True, False, True}
            controller.SetUpdateResult(0)
            If toTrial Then
                Call New ServiceMasterController().MoveSeikiMasterIntoHikae()
            Else
                Call New ServiceMasterController().MoveHikaeMasterIntoSeiki()
            End If
            Assert.Equal(1, controller.GetUpdateResult())
            Assert.Equal(toTrial, controller.IsImportedForTry())
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Assert.Equal(If(toTrial, 170L, 100L), DbCommandUtil.CreateCommand(conn, "SELECT SUM(Unit) FROM UnitMaster").ExecuteScalar())
            End Using
        Next
        controller.MoveSeikiMasterIntoHikae()
        Assert.Equal(1, controller.GetUpdateResult())
        Exec("UPDATE UnitMasterImport SET Version = '202704' WHERE Kind = '1'")
        Assert.True(controller.IsSeikiMasterTorigomi())
    End Sub

    <Fact>
    Public Sub LogArchiveGathersTheLogsAndEnvironment()
        Dim folder As String = NewDatabase()
        Util.Logger.LogUtil.WriteLog(New Exception("test"))
        If LogArchive.IsExistWorkDirectory() Then LogArchive.DeleteWorkDirectory()
        LogArchive.CreateWorkOfficeDirectory()
        LogArchive.CopyFiles(ApplicationInfo.GetInstance().GetLogDirectory(), LogArchive.GetWorkDirectory(), True)
        LogArchive.CreateEnvironmentInfoFile(LogArchive.GetWorkDirectory() & "環境情報.txt", New Text.StringBuilder("環境情報"))
        Assert.True(File.Exists(LogArchive.GetWorkDirectory() & "Kaigo_L.log"))
        Assert.Equal("環境情報", File.ReadAllText(LogArchive.GetWorkDirectory() & "環境情報.txt", Text.Encoding.GetEncoding("Shift_JIS")))
        LogArchive.DeleteWorkDirectory()
        Assert.False(LogArchive.IsExistWorkDirectory())
    End Sub

    <Fact>
    Public Sub InquirySheetPrintsToTheDefaultPrinter()
        NewDatabase()
        Dim pdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim started As DateTime = DateTime.Now.AddSeconds(-1)
        Call New Print.SupportReportPrint().Print()
        Dim printed As Boolean = False
        For i As Integer = 1 To 40
            Threading.Thread.Sleep(500)
            printed = Directory.Exists(pdfFolder) AndAlso Array.Exists(Directory.GetFiles(pdfFolder, "*.pdf"), Function(f) File.GetLastWriteTime(f) >= started)
            If printed Then Exit For
        Next
        Assert.True(printed)
    End Sub

End Class

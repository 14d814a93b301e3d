Imports System.IO
Imports Business.Ledger.MOffice
Imports Business.Maintenance.TO
Imports Controller.Menu
Imports UI.Menu
Imports Util.Info

''' <summary>
''' メニュー(003)の業務処理の規則: コントローラとフォームから
''' </summary>
Partial Public Class MenuTest

    ''' <summary>
    ''' Runs one statement on a newly opened connection. The values fill the ? placeholders in
    ''' order.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As IDbConnection = DAO.ConnectionFactory.GetOpenConnection()
            DAO.DbCommandUtil.CreateCommand(conn, sql, values).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns today plus the given number of days as yyyyMMdd, so Ymd(-3) is three days ago.
    ''' </summary>
    Private Shared Function Ymd(ByVal days As Integer) As String
        Return DateTime.Today.AddDays(days).ToString("yyyyMMdd")
    End Function

    <Fact>
    Public Sub UpdateRunsOnceWithItsCountsAndFailureRollsBack()
        Dim folder As String = NewStart()
        ' Points the Update setting of the ini file at the test folder, where the script below is
        ' written.
        File.AppendAllText(TestDatabase.IniFile, "Update=" & folder & vbLf)
        Dim script As String = Path.Combine(folder, "Kaigo_L_Update.xml")
        Dim mc As New MenuController()
        ' The result object is fetched once, before any update, and read after each call. Every
        ' UpdateMDB call below reports through this same object.
        Dim result As MDBUpdateResult = mc.GetMDBUpdateResult()
        ' Two statements with ids 1 and 2, each adding one CarePlan row.
        File.WriteAllText(script, "<MDBUpdate><Sql id='1'>INSERT INTO CarePlan VALUES ('1300000001', '0000000001', '202604')</Sql>" &
                          "<Sql id='2'>INSERT INTO CarePlan VALUES ('1300000001', '0000000002', '202605')</Sql></MDBUpdate>")
        Assert.False(mc.IsLoadedCarePlan())
        mc.UpdateMDB()
        ' Expects state Complete, with 2 statements to run and 2 completed.
        Assert.Equal({MDBUpdateState.Complete.ToString(), "2", "2"}, {result.GetUpdateState().ToString(), result.GetExecutableSqlCount().ToString(), result.GetCompleteSqlCount().ToString()})
        Assert.True(mc.IsLoadedCarePlan())
        ' 残りがなければ取りやめ。途中で失敗すれば全部を戻し、また更新できる
        mc.UpdateMDB()
        Assert.Equal(MDBUpdateState.Cancel, result.GetUpdateState())
        ' Statement 3 empties CarePlan, and statement 4 fails on a table that does not exist.
        File.WriteAllText(script, "<MDBUpdate><Sql id='3'>DELETE FROM CarePlan</Sql><Sql id='4'>INSERT INTO NoTable VALUES (1)</Sql></MDBUpdate>")
        Assert.ThrowsAny(Of Exception)(Sub() mc.UpdateMDB())
        Assert.Equal(MDBUpdateState.Failure, result.GetUpdateState())
        ' CarePlan still has rows, so the delete from statement 3 was rolled back with the
        ' failure. CanUpdateMDB is true again afterwards.
        Assert.True(mc.IsLoadedCarePlan())
        Assert.True(mc.CanUpdateMDB())
    End Sub

    <Fact>
    Public Sub TrialEndLimitsTheLedgersAndTheMaster()
        NewStart()
        Dim mc As New MenuController()
        ' Joins the three limit values, for example "0,0,0" when nothing is limited.
        Dim limits = Function() String.Join(",", mc.GetLimitOfficeLedgerUse(), mc.GetLimitMasterUse(), mc.GetLimitInsuranceLedgerUse())
        ' 試用版マスタの期限後でも試用期間内なら制限しない。終了日の3日後は3を返し、制限する
        Exec("UPDATE TrialLimit SET TsdYmd = ?, ManageTsdYmd = ?", Ymd(1), Ymd(-1))
        mc.DoTimeLimitCheck2()
        Assert.Equal("0,0,0", limits())
        Exec("UPDATE TrialLimit SET TsdYmd = ?", Ymd(-3))
        ' With TsdYmd three days ago, DoTimeLimitCheck returns 3. DoTimeLimitCheck2 then sets all
        ' three limits to 1.
        Assert.Equal(3, mc.DoTimeLimitCheck())
        mc.DoTimeLimitCheck2()
        Assert.Equal("1,1,1", limits())
    End Sub

    <Fact>
    Public Sub ConversionTakesTheOldDataOverElseReportsItsOutcome()
        Dim oldFolder As String = NewStart()
        ' The password is set before this database is used as the old file, so the converted data
        ' must accept it.
        Call New LoginController().SetPassword("old12345")
        Exec("INSERT INTO CarePlan VALUES ('1300000001', '0000000001', '202604')")
        ' The database of this start becomes the old file for the third case.
        Dim oldFile As String = ApplicationInfo.GetInstance().GetDatabaseFilePath()
        ' A plain text file with a .db name, used as an old database that cannot be read.
        File.WriteAllText(Path.Combine(oldFolder, "broken.db"), "not a database file, just some text that is long enough to be read")
        Dim mc As New MenuController()
        ' 旧版がない / 読めない / ある
        Dim outcomes As New List(Of String)
        For Each old As String In {Nothing, Path.Combine(oldFolder, "broken.db"), oldFile}
            ' Each case starts from a new database. An ini entry for ZalvariaVer31Mdb is appended
            ' only when an old file is given.
            TestDatabase.CreateNew()
            If old IsNot Nothing Then File.AppendAllText(TestDatabase.IniFile, "ZalvariaVer31Mdb=" & old & vbLf)
            outcomes.Add(mc.ConvertMDB().ToString() & "," & ApplicationInfo.GetInstance().IsConverted())
        Next
        ' No old file and a readable one both end with SUCCESS and IsConverted True. The
        ' unreadable file gives FAILE_INSTALLVER31_ACCESS and IsConverted False.
        Assert.Equal({"SUCCESS,True", "FAILE_INSTALLVER31_ACCESS,False", "SUCCESS,True"}, outcomes)
        ' The old password authenticates and the CarePlan row is present, so the last conversion
        ' carried both over.
        Call New LoginController().Authenticate("old12345")
        Assert.True(mc.IsLoadedCarePlan())
    End Sub

    <Fact>
    Public Sub MasterMenuSwapsTheTrialMasterInAndOutAndBack()
        NewStart()
        Dim mc As New MenuController()
        ' Before the rows below exist, no service master is registered.
        Assert.False(mc.IsRegisteredServiceMaster())
        Exec("UPDATE TrialLimit SET ManageTsdYmd = '20270331'")
        Exec("INSERT INTO UnitMaster VALUES ('1', '111111', '202404', 100)")
        ' The trial rows sum to 120 + 50 = 170, against 100 in UnitMaster.
        Exec("INSERT INTO TrialUnitMaster VALUES ('1', '111111', '202704', 120), ('1', '222222', '202704', 50)")
        ' Kind 1 is at version 202404 and kind 9 at 202704.
        Exec("INSERT INTO UnitMasterImport VALUES ('1', '202404'), ('9', '202704')")
        Assert.True(mc.IsRegisteredServiceMaster())
        Dim form As New MasterMenuForm()
        form.Show()
        ' 有効/無効ボタン、特定診療ボタンの状態と、使う単位数マスタの合計
        Dim state = Function()
                        Using conn As IDbConnection = DAO.ConnectionFactory.GetOpenConnection()
                            ' Each button's Enabled state is written as 1 or 0, followed by the
                            ' sum of Unit in UnitMaster.
                            Return String.Join(",", From name In {"btn_ToEnable", "btn_ToDisable", "btn_TokuteiMaster"} Select If(C(Of Button)(form, name).Enabled, "1", "0")) &
                                   "," & DAO.DbCommandUtil.CreateCommand(conn, "SELECT SUM(Unit) FROM UnitMaster").ExecuteScalar().ToString()
                        End Using
                    End Function
        ' At first only btn_ToEnable and btn_TokuteiMaster are enabled, and UnitMaster sums to
        ' 100.
        Assert.Equal("1,0,1,100", state())
        Dim enable As String = Msg("QKC058", Util.DateUtil.ToJapaneseDate("20270331")) & "|" & Msg("IKI024", "有効")
        ' Enabling asks QKC058 with the ManageTsdYmd date in Japanese form, then reports IKI024.
        ' UnitMaster then sums to 170 and the enabled buttons flip. Disabling returns the sum to
        ' 100, and enabling again gives 170, so the swap can be repeated.
        Assert.Equal({enable, "0,1,0,170"}, {Press(form, "btn_ToEnable", DialogResult.Yes, DialogResult.OK), state()})
        Assert.Equal({Msg("QKC059") & "|" & Msg("IKI024", "無効"), "1,0,1,100"}, {Press(form, "btn_ToDisable", DialogResult.Yes, DialogResult.OK), state()})
        Assert.Equal({enable, "0,1,0,170"}, {Press(form, "btn_ToEnable", DialogResult.Yes, DialogResult.OK), state()})
        form.Dispose()
        ' 正規マスタが試用版と同じ版になれば切替えは出ない
        Exec("UPDATE UnitMasterImport SET Version = '202704' WHERE Kind = '1'")
        form = New MasterMenuForm()
        form.Show()
        Assert.False(C(Of Button)(form, "btn_ToEnable").Visible)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub MenuCountsOfficesInsurersAndUsersOfTheLoginOffice()
        NewStart()
        Dim ledger As New LedgerMenuController()
        Dim mc As New MenuController()
        Assert.Equal({False, False}, New Boolean() {ledger.IsRegistOffice(), ledger.IsRegistInsurance()})
        Assert.Equal(0, mc.GetUserCount())
        ' Two offices are registered with the same arguments, and only a becomes the login office.
        Dim a As String = Regist("1", "11")
        Dim b As String = Regist("1", "11")
        OfficeLedger.GetInstance().SetLoginOffice(a)
        ' A user of office b is not counted for the login office a.
        Exec("INSERT INTO Users (OfficeNo, UserNo) VALUES (?, '0000000001')", b)
        Assert.Equal(0, mc.GetUserCount())
        Exec("INSERT INTO Users (OfficeNo, UserNo) VALUES (?, '0000000001'), (?, '0000000002')", a, a)
        Exec("INSERT INTO Insurance (InsuranceNo, StartMonth, InsuranceName) VALUES ('131016', '202404', '千代田区')")
        Assert.Equal({True, True}, New Boolean() {ledger.IsRegistOffice(), ledger.IsRegistInsurance()})
        ' Only the two users of office a are counted. The Insurance row makes IsRegistInsurance
        ' true.
        Assert.Equal(2, mc.GetUserCount())
    End Sub

    <Fact>
    Public Sub ClosingBackupCopiesTheDatabase()
        Dim folder As String = NewStart()
        ' The ini setting sends backups to a Backup folder under the test folder.
        File.AppendAllText(TestDatabase.IniFile, "Backup=" & Path.Combine(folder, "Backup") & vbLf)
        Call New LoginController().SetPassword("abcd1234")
        Call New AutoBackupForm().ShowDialog()
        ' Exactly one file matching Kaigo_L_*.db must exist, and its bytes must equal those of the
        ' live database.
        Dim backup As String = Assert.Single(Directory.GetFiles(Path.Combine(folder, "Backup"), "Kaigo_L_*.db"))
        Assert.Equal(File.ReadAllBytes(ApplicationInfo.GetInstance().GetDatabaseFilePath()), File.ReadAllBytes(backup))
    End Sub

    <Fact>
    Public Sub SupportFormPrintsTheInquirySheetAndLogsAreGathered()
        NewStart()
        ' Set one second earlier so that a print stamped within the same second still counts.
        Dim started As DateTime = DateTime.Now.AddSeconds(-1)
        Dim owner As New Form()
        owner.Show()
        WhenShown(Of SupportForm)(Sub(f)
                                      C(Of Button)(f, "btn_Print").PerformClick()
                                      f.Close()
                                  End Sub)
        ' The form is opened modally over a visible owner. The WhenShown action prints and then
        ' closes it.
        Call New SupportForm().ShowDialog(owner)
        owner.Dispose()
        Assert.True(TestDatabase.PrintedSince(started))

        ' ログの採取(保存先を選ぶ画面は操作できないので、btn_LogFile と同じ順に LogArchive を呼ぶ)
        Util.Logger.LogUtil.WriteLog(New Exception("test"))
        ' A work folder left over from an earlier run is removed first.
        If LogArchive.IsExistWorkDirectory() Then LogArchive.DeleteWorkDirectory()
        LogArchive.CreateWorkOfficeDirectory()
        ' GetWorkDirectory is joined to file names by plain concatenation, so it ends with a path
        ' separator.
        LogArchive.CreateEnvironmentInfoFile(LogArchive.GetWorkDirectory() & "環境情報.txt", New Text.StringBuilder("環境情報"))
        LogArchive.CopyFiles(ApplicationInfo.GetInstance().GetLogDirectory(), LogArchive.GetWorkDirectory(), True)
        Assert.True(File.Exists(LogArchive.GetWorkDirectory() & "Kaigo_L.log"))
        ' The environment file is read back as Shift_JIS.
        Assert.Equal("環境情報", File.ReadAllText(LogArchive.GetWorkDirectory() & "環境情報.txt", Text.Encoding.GetEncoding("Shift_JIS")))
        LogArchive.DeleteWorkDirectory()
        Assert.False(LogArchive.IsExistWorkDirectory())
    End Sub

End Class

Imports System.Globalization
Imports System.IO
Imports System.Xml
Imports Business.Maintenance.TO
Imports DAO
Imports Util.Info

Namespace Business.Maintenance
    ''' <summary>
    ''' データベースの保守(適正化、MDB更新、自動バックアップ)と試用期間・使用制限
    ''' </summary>
    Public Class MaintenanceManager

        Private Shared singleton As New MaintenanceManager()

        ''' <summary>
        ''' The update file is read from the update directory. Each Sql element gives an id
        ''' attribute and, as its inner text, the SQL to run.
        ''' </summary>
        Private Const UPDATE_FILE_NAME As String = "Kaigo_L_Update.xml"

        ''' <summary>MDB更新の結果(更新のたびに同じインスタンスを書き換える)</summary>
        Private updateResult As New MDBUpdateResult()

        Public Shared Function GetInstance() As MaintenanceManager
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>データベースを適正化(VACUUM)し、実行日を記録する</summary>
        Public Sub OptimizeMDB()
            ' VACUUM rebuilds the database file to reclaim free space. If it throws, the
            ' optimization date below is not recorded.
            DbCommandUtil.ExecuteNonQuery("VACUUM")
            ApplicationInfo.GetInstance().SetLastOptimizationDate(Util.DateUtil.ToDominicalDate(DateTime.Now))
        End Sub

#Region " MDB更新 "

        ''' <summary>更新ファイルにまだ実行していないSQLがあるか</summary>
        Public Function CanUpdateMDB() As Boolean
            ' Reads the update file and the executed-id table on every call. With no update file
            ' the list is empty, so the answer is False.
            Return GetPendingSqls().Count > 0
        End Function

        ''' <summary>
        ''' 更新ファイルのSQLのうち未実行のものを実行し、実行済みとして記録する(1トランザクション)。
        ''' 進み具合は GetMDBUpdateResult の結果に書く。失敗したら戻して例外を投げる。
        ''' </summary>
        Public Sub UpdateMDB()
            ' Writes into the shared result instance so a screen polling GetMDBUpdateResult sees
            ' progress. Both counts are reset first so the numbers from a previous run do not
            ' show.
            Dim result As MDBUpdateResult = updateResult
            result.SetCompleteSqlCount(0)
            result.SetExecutableSqlCount(0)
            Try
                ' The state moves Download, Compare, Execute, Complete. It ends at Cancel when
                ' nothing is pending, or at Failure when any step throws.
                result.SetUpdateState(MDBUpdateState.Download)
                Dim sqls As List(Of KeyValuePair(Of String, String)) = ReadUpdateFile()
                result.SetUpdateState(MDBUpdateState.Compare)
                Dim pending As List(Of KeyValuePair(Of String, String)) = GetPendingSqls(sqls)
                ' With nothing to run, the state becomes Cancel and no transaction is opened.
                If pending.Count = 0 Then
                    result.SetUpdateState(MDBUpdateState.Cancel)
                    Return
                End If
                ' Set before executing so a reader can show progress as completed out of
                ' executable, e.g. 2 of 5.
                result.SetExecutableSqlCount(pending.Count)
                result.SetUpdateState(MDBUpdateState.Execute)
                Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                    Using tx As IDbTransaction = conn.BeginTransaction()
                        For Each sql As KeyValuePair(Of String, String) In pending
                            ' Each SQL and its executed-id record go through the same transaction.
                            ' A throw leaves the Using without Commit, so all statements and
                            ' records of this run are rolled back, and the next run finds them
                            ' pending again.
                            DbCommandUtil.CreateCommand(tx, sql.Value).ExecuteNonQuery()
                            ' The recorded id, with today's date as yyyyMMdd, is what makes
                            ' GetPendingSqls skip this SQL on later runs.
                            DbCommandUtil.CreateCommand(tx, "INSERT INTO ExecutedUpdateSql (SqlId, ExecutedDate) VALUES (?, ?)", sql.Key, DateTime.Now.ToString("yyyyMMdd")).ExecuteNonQuery()
                            ' Counts statements run inside the open transaction. After a failure
                            ' the count keeps the number reached, even though the work was rolled
                            ' back.
                            result.SetCompleteSqlCount(result.GetCompleteSqlCount() + 1)
                        Next
                        tx.Commit()
                    End Using
                End Using
                result.SetUpdateState(MDBUpdateState.Complete)
            Catch ex As Exception
                result.SetUpdateState(MDBUpdateState.Failure)
                ' Rethrows the original exception after marking Failure, so callers still see the
                ' error.
                Throw
            End Try
        End Sub

        Public Function GetMDBUpdateResult() As MDBUpdateResult
            Return updateResult
        End Function

        ''' <summary>更新ファイルの Sql 要素(id と SQL)。ファイルがなければ空</summary>
        Private Function ReadUpdateFile() As List(Of KeyValuePair(Of String, String))
            Dim sqls As New List(Of KeyValuePair(Of String, String))
            ' The directory path and the file name are joined by plain concatenation, so the
            ' update directory must end with a path separator.
            Dim file As String = ApplicationInfo.GetInstance().GetUpdateDirectory() & UPDATE_FILE_NAME
            If IO.File.Exists(file) Then
                Dim doc As New XmlDocument()
                doc.Load(file)
                ' GetElementsByTagName finds Sql elements at any depth below the root, in document
                ' order. That is also the order in which UpdateMDB runs them.
                For Each node As XmlElement In doc.DocumentElement.GetElementsByTagName("Sql")
                    sqls.Add(New KeyValuePair(Of String, String)(node.GetAttribute("id"), node.InnerText))
                Next
            End If
            Return sqls
        End Function

        Private Function GetPendingSqls() As List(Of KeyValuePair(Of String, String))
            Return GetPendingSqls(ReadUpdateFile())
        End Function

        ''' <summary>データベースがまだ実行していないもの</summary>
        Private Function GetPendingSqls(ByVal sqls As List(Of KeyValuePair(Of String, String))) As List(Of KeyValuePair(Of String, String))
            ' Loads every executed id into a set, then keeps the file entries whose id is not in
            ' it, in file order. E.g. file ids A, B, C with A recorded gives B, C.
            Dim executed As New HashSet(Of String)
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT SqlId FROM ExecutedUpdateSql").ExecuteReader()
                    While reader.Read()
                        executed.Add(reader.GetString(0))
                    End While
                End Using
            End Using
            Return sqls.FindAll(Function(sql) Not executed.Contains(sql.Key))
        End Function

#End Region

#Region " 試用期間 "

        ''' <summary>
        ''' 試用期間のチェック。日付はデータベース(試用版マスタの取込み時に記録した期限)による。
        ''' </summary>
        ''' <returns>-1: 試用版でない、0: 試用期間内(IKI019)、正: 試用期間の終了日を過ぎた日数(IKI020)、
        ''' -2: 試用期間内だが試用版マスタデータの期限を過ぎた(試用版マスタの注意)</returns>
        Public Function DoTimeLimitCheck() As Integer
            ' The checks run in order: not a trial (-1), past the trial end date (positive days),
            ' past the trial master data limit (-2), otherwise 0.
            Dim tsdYmd As String = GetTsdYmd()
            If tsdYmd = "" Then
                Return -1
            End If
            Dim today As DateTime = DateTime.Today
            Dim endDate As DateTime = ParseYmd(tsdYmd)
            ' Comparison is strictly later. On the end date itself the result falls through to the
            ' master data check; five days after it, the result is 5.
            If today > endDate Then
                ' Both values are midnight dates, so TotalDays is a whole number and CInt does not
                ' round.
                Return CInt((today - endDate).TotalDays)
            End If
            Dim manageTsdYmd As String = GetManageTsdYmd()
            ' An empty master data limit skips this check.
            If manageTsdYmd <> "" AndAlso today > ParseYmd(manageTsdYmd) Then
                Return -2
            End If
            Return 0
        End Function

        ''' <summary>試用期間を過ぎていれば台帳とマスタの使用を制限する</summary>
        Public Sub DoTimeLimitCheck2()
            ' Only a positive result, meaning the trial period is over, restricts use. It writes
            ' "1" to the office ledger, master and insurance ledger use columns; -2, 0 and -1
            ' change nothing.
            If DoTimeLimitCheck() > 0 Then
                UpdateOfficeLedgerUseAndMasterUse("1")
                UpdateInsuranceLedgerUse("1")
            End If
        End Sub

        ''' <summary>試用期間の終了日(yyyyMMdd。試用版でなければ空文字)</summary>
        Public Function GetTsdYmd() As String
            Return GetTrialLimitValue("TsdYmd")
        End Function

        ''' <summary>試用版マスタデータの期限(yyyyMMdd。試用版でなければ空文字)</summary>
        Public Function GetManageTsdYmd() As String
            Return GetTrialLimitValue("ManageTsdYmd")
        End Function

        Private Function ParseYmd(ByVal ymd As String) As DateTime
            ' ParseExact throws FormatException unless the text is exactly in yyyyMMdd form. A
            ' malformed stored date therefore makes DoTimeLimitCheck throw.
            Return DateTime.ParseExact(ymd, "yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>データベースファイルがあるか</summary>
        Public Function IsMdbFileExist() As Boolean
            Return File.Exists(ApplicationInfo.GetInstance().GetDatabaseFilePath())
        End Function

#End Region

#Region " 使用制限 "

        Public Function GetLimitOfficeLedgerUse() As String
            Return GetTrialLimitValue("OfficeLedgerUse")
        End Function

        Public Function GetLimitMasterUse() As String
            Return GetTrialLimitValue("MasterUse")
        End Function

        Public Function GetLimitInsuranceLedgerUse() As String
            Return GetTrialLimitValue("InsuranceLedgerUse")
        End Function

        Public Sub UpdateInsuranceLedgerUse(ByVal limit As String)
            ' TrialLimit is read and written only at Id 1 throughout this class.
            DbCommandUtil.ExecuteNonQuery("UPDATE TrialLimit SET InsuranceLedgerUse = ? WHERE Id = 1", limit)
        End Sub

        Public Sub UpdateOfficeLedgerUse(ByVal limit As String)
            DbCommandUtil.ExecuteNonQuery("UPDATE TrialLimit SET OfficeLedgerUse = ? WHERE Id = 1", limit)
        End Sub

        Public Sub UpdateMasterUse(ByVal limit As String)
            DbCommandUtil.ExecuteNonQuery("UPDATE TrialLimit SET MasterUse = ? WHERE Id = 1", limit)
        End Sub

        Public Sub UpdateOfficeLedgerUseAndMasterUse(ByVal limit As String)
            ' Writes the same value to both columns in one statement, so they change together.
            DbCommandUtil.ExecuteNonQuery("UPDATE TrialLimit SET OfficeLedgerUse = ?, MasterUse = ? WHERE Id = 1", limit, limit)
        End Sub

        Private Function GetTrialLimitValue(ByVal column As String) As String
            ' column is pasted into the SQL text, so only the fixed column names used inside this
            ' class are passed. With no row, ExecuteScalar gives Nothing, which becomes an empty
            ' string.
            Dim value As Object = DbCommandUtil.ExecuteScalar("SELECT " & column & " FROM TrialLimit WHERE Id = 1")
            Return If(value Is Nothing, "", CStr(value))
        End Function

#End Region

        ''' <summary>データベースの複製を日時付きの名前でバックアップフォルダに置く</summary>
        Public Sub AutoBackup()
            Dim dbFile As String = ApplicationInfo.GetInstance().GetDatabaseFilePath()
            If Not File.Exists(dbFile) Then
                ' With no database file there is nothing to copy, and the method returns quietly.
                Return
            End If
            Dim backupDirectory As String = ApplicationInfo.GetInstance().GetBackupDirectory()
            ' CreateDirectory does nothing when the folder already exists. The path is
            ' concatenated with the file name, so it must end with a separator.
            Directory.CreateDirectory(backupDirectory)
            ' The name is stamped to the second (Kaigo_L_ + yyyyMMddHHmmss + .db). With overwrite
            ' True, two backups in the same second replace each other instead of throwing.
            File.Copy(dbFile, backupDirectory & "Kaigo_L_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".db", True)
        End Sub

    End Class
End Namespace

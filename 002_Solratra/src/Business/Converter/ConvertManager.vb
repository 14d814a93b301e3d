Imports DAO
Imports Util.Info

Namespace Business.Converter
    ''' <summary>旧バージョンのデータの引継ぎ結果</summary>
    Public Enum ConvertResult
        ''' <summary>引継ぎに失敗した</summary>
        FAILE
        ''' <summary>旧データを修復して引き継いだ</summary>
        REPAIR_SUCCESS
        ''' <summary>引き継いだ</summary>
        SUCCESS
        ''' <summary>旧バージョン(Ver.3.1)のデータを開けない</summary>
        FAILE_INSTALLVER31_ACCESS
    End Enum

    ''' <summary>
    ''' 旧バージョンのデータ(同じ表を持つデータベースファイル)を今のデータベースに引き継ぐ
    ''' </summary>
    Public Class ConvertManager

        ''' <summary>
        ''' The single instance returned by GetInstance. The private constructor keeps it the only
        ''' one.
        ''' </summary>
        Private Shared singleton As New ConvertManager()

        Public Shared Function GetInstance() As ConvertManager
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>
        ''' 旧データの表のうち今のデータベースにもある表の行を、共通の列について引き継ぎ、引継ぎ済みと記録する。
        ''' 旧データがなければ引き継ぐものはなく、引継ぎ済みとする。
        ''' </summary>
        Public Function ConvertMDB() As ConvertResult
            ' The result starts as SUCCESS and drops to REPAIR_SUCCESS only on a failed integrity
            ' check. Failures while opening or inspecting the old file return
            ' FAILE_INSTALLVER31_ACCESS. Failures while copying rows return FAILE. Both early
            ' returns skip SetConverted, so the converted flag stays unset after a failure.
            Dim appInfo As ApplicationInfo = ApplicationInfo.GetInstance()
            Dim result As ConvertResult = ConvertResult.SUCCESS
            If appInfo.IsInstalledZalvariaVer31() Then
                Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                    Dim tables As New List(Of String)
                    Dim columns As New List(Of String)
                    Try
                        ' Attaching the old file under the schema name old lets one connection see
                        ' both databases. That lets the later INSERT ... SELECT copy rows inside
                        ' the database without reading them into memory.
                        DbCommandUtil.CreateCommand(conn, "ATTACH DATABASE ? AS old", appInfo.GetZalvariaVer31MdbFilePath()).ExecuteNonQuery()
                        ' 壊れた旧データは読める行だけ引き継ぐ(修復)
                        If Not "ok".Equals(DbCommandUtil.CreateCommand(conn, "PRAGMA old.integrity_check").ExecuteScalar()) Then
                            ' SQLite's integrity_check returns the single string "ok" when it
                            ' finds no problems. Any other result only changes the reported
                            ' result, and conversion still goes on with whatever rows can be read.
                            result = ConvertResult.REPAIR_SUCCESS
                        End If
                        ' Only tables present in both schemas are copied. Tables found only in the
                        ' old file are ignored, and tables only in the current database keep their
                        ' rows untouched.
                        Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT name FROM old.sqlite_master WHERE type = 'table' AND name IN (SELECT name FROM main.sqlite_master WHERE type = 'table')").ExecuteReader()
                            While reader.Read()
                                tables.Add(reader.GetString(0))
                            End While
                        End Using
                        For Each table As String In tables
                            Dim oldColumns As List(Of String) = GetColumns(conn, "old", table)
                            ' Keeps the current table's column order but drops columns the old
                            ' table lacks, e.g. main (Id, Name, Memo) and old (Id, Name) give "Id,
                            ' Name". columns(i) stays aligned with tables(i) for the insert loop.
                            columns.Add(String.Join(", ", GetColumns(conn, "main", table).FindAll(Function(c) oldColumns.Contains(c))))
                        Next
                    Catch ex As Exception
                        Util.Logger.LogUtil.WriteLog(ex, appInfo.GetZalvariaVer31MdbFilePath())
                        Return ConvertResult.FAILE_INSTALLVER31_ACCESS
                    End Try
                    Try
                        ' Every table is copied in one transaction. An exception before Commit
                        ' leaves the transaction uncommitted when Using disposes it, so no table
                        ' is partly converted.
                        Using tx As IDbTransaction = conn.BeginTransaction()
                            For i As Integer = 0 To tables.Count - 1
                                ' INSERT OR REPLACE lets an old row overwrite a current row that
                                ' collides with it on a unique key. Current rows that don't
                                ' collide stay as they are.
                                DbCommandUtil.CreateCommand(tx, "INSERT OR REPLACE INTO main." & tables(i) & " (" & columns(i) & ") SELECT " & columns(i) & " FROM old." & tables(i)).ExecuteNonQuery()
                            Next
                            tx.Commit()
                        End Using
                    Catch ex As Exception
                        Util.Logger.LogUtil.WriteLog(ex, appInfo.GetZalvariaVer31MdbFilePath())
                        Return ConvertResult.FAILE
                    End Try
                End Using
            End If
            ' Reached when there is no old data to convert or when both stages succeeded. In the
            ' first case the result is still SUCCESS.
            appInfo.SetConverted(True)
            Return result
        End Function

        Private Function GetColumns(ByVal conn As IDbConnection, ByVal schema As String, ByVal table As String) As List(Of String)
            Dim columns As New List(Of String)
            ' table_info returns one row per column in declaration order, and only its name field
            ' is kept. The schema argument picks the attached old file or the main database.
            Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "PRAGMA " & schema & ".table_info(" & table & ")").ExecuteReader()
                While reader.Read()
                    columns.Add(CStr(reader("name")))
                End While
            End Using
            Return columns
        End Function

    End Class
End Namespace

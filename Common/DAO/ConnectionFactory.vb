Imports System.IO
Imports Mono.Data.Sqlite
Imports Util.Info

Namespace DAO
    ''' <summary>
    ''' データベース(ApplicationInfo の SQLite ファイル)への接続。新しいファイルには Schema.sql を流す。
    ''' </summary>
    Public Class ConnectionFactory

        Public Shared Function GetOpenConnection() As IDbConnection
            Dim file As String = ApplicationInfo.GetInstance().GetDatabaseFilePath()
            ' Existence is checked before Open because SQLite creates a missing file when it opens
            ' it, so a later check would always find the file.
            Dim isNew As Boolean = Not IO.File.Exists(file)
            If isNew Then
                ' Creates any missing parent folders; a database file under a new folder would
                ' fail to open without this.
                Directory.CreateDirectory(Path.GetDirectoryName(file))
            End If
            Dim connection As New SqliteConnection("Data Source=" & file & ";Version=3")
            connection.Open()
            If isNew Then
                ' Schema.sql is read from the assembly's embedded resources and sent as a single
                ' command, so it may hold several statements.
                Using stream As New StreamReader(GetType(ConnectionFactory).Assembly.GetManifestResourceStream("Schema.sql"))
                    Using command As IDbCommand = connection.CreateCommand()
                        command.CommandText = stream.ReadToEnd()
                        command.ExecuteNonQuery()
                    End Using
                End Using
            End If
            ' The connection is returned open, and the caller owns it and must dispose it.
            Return connection
        End Function

    End Class
End Namespace

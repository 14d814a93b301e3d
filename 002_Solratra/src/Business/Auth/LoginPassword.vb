Imports DAO

Namespace Business.Auth
    ''' <summary>
    ''' ログインパスワード(データベースに1件保持する)
    ''' </summary>
    Public Class LoginPassword

        ''' <summary>保持しているパスワード。未設定なら空文字</summary>
        Public Function GetPassword() As String
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Dim value As Object = DbCommandUtil.CreateCommand(conn, "SELECT Password FROM LoginPassword WHERE Id = 1").ExecuteScalar()
                Return If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))
            End Using
        End Function

        ''' <summary>パスワードを保持する</summary>
        Public Sub SetPassword(ByVal password As String)
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                DbCommandUtil.CreateCommand(conn, "INSERT OR REPLACE INTO LoginPassword (Id, Password) VALUES (1, ?)", password).ExecuteNonQuery()
            End Using
        End Sub

    End Class
End Namespace

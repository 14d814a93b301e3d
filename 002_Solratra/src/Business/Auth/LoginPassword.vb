Imports DAO

Namespace Business.Auth
    ''' <summary>
    ''' ログインパスワード(データベースに1件保持する)
    ''' </summary>
    Public Class LoginPassword

        ''' <summary>保持しているパスワード。未設定なら空文字</summary>
        Public Function GetPassword() As String
            ' Only the row with Id 1 is read. With no such row ExecuteScalar yields Nothing, and
            ' the caller gets an empty string rather than Nothing.
            Dim value As Object = DbCommandUtil.ExecuteScalar("SELECT Password FROM LoginPassword WHERE Id = 1")
            Return If(value Is Nothing, "", CStr(value))
        End Function

        ''' <summary>パスワードを保持する</summary>
        Public Sub SetPassword(ByVal password As String)
            ' Always writes to Id 1, the row GetPassword reads. INSERT OR REPLACE lets a later
            ' call replace the earlier password instead of adding a second row when Id is a unique
            ' key.
            DbCommandUtil.ExecuteNonQuery("INSERT OR REPLACE INTO LoginPassword (Id, Password) VALUES (1, ?)", password)
        End Sub

    End Class
End Namespace

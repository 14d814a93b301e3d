Namespace Business.Auth
    ''' <summary>
    ''' パスワードによる認証
    ''' </summary>
    Public Class Authenticator

        ''' <summary>保持しているパスワードと一致しなければ AuthenticationException</summary>
        Public Sub Authenticate(ByVal password As String)
            ' The stored password is read again on every call through a new LoginPassword.
            ' String.Equals is ordinal and case-sensitive, and a Nothing argument never matches,
            ' so it throws.
            If Not New LoginPassword().GetPassword().Equals(password) Then
                Throw New AuthenticationException()
            End If
        End Sub

    End Class

    ''' <summary>パスワードが違う</summary>
    Public Class AuthenticationException
        Inherits Exception
    End Class
End Namespace

' Handles the password for login: it checks whether a stored password exists, stores a new one, or
' passes an entered one to the authenticator. Each call creates a fresh business object instead of
' keeping one.
Imports UI.Menu
Imports Business.Auth

Namespace Global.Controller.Menu
	Public Class LoginController

		Public Sub New()
		End Sub

		''' <summary>
		''' パスワードの有無をチェックする処理です
		''' </summary>
		''' <returns>パスワードが1件でも存在する場合はtrue</returns>
		Public Function HasPassword() As Boolean
			' A stored empty string counts as no password, which makes startup open password setup
			' instead of login.
			If New LoginPassword().GetPassword().Equals("") = False Then
				Return True
			End If
			Return False
		End Function

		''' <summary>
		''' パスワードを設定する
		''' </summary>
		''' <param name="password">パスワード</param>
		Public Sub SetPassword(ByVal password As String)
			Dim loginDao As LoginPassword = New LoginPassword()
			loginDao.SetPassword(password)
		End Sub

        ''' <summary>
        ''' パスワードによる認証を行う
        ''' </summary>
        ''' <param name="password">パスワード</param>
        Public Sub Authenticate(ByVal password As String)
            Dim auth As Authenticator = New Authenticator()
            auth.Authenticate(password)
        End Sub

    End Class
End Namespace

' Confirms a conversion step: the password passed to the ShowDialog overload is kept in a field
' and, on Continue, handed to the login controller. Continue then opens a MenuForm, hides this
' dialog and has the menu either initialize the application or convert the MDB, depending on the
' checkbox. Cancel only closes the dialog.
Imports System.Windows.Forms
Imports Util.Logger

Public Class ConvertConfirmForm

    Private password As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Use this overload instead of the base ShowDialog; otherwise the password field stays unset
    ''' when Continue reads it.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal password As String) As DialogResult
        Me.password = password
        Return MyBase.ShowDialog(owner)
    End Function

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Continue.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            'パスワードを設定する
            SetPassword(Me.password)

            Dim menuform As New MenuForm()

            ' Checked skips the conversion and only runs InitializeApplication. Both branches show
            ' the menu and hide this dialog before the long-running call.
            If Me.chk_NonConvert.Checked Then
                menuform.Show()
                Me.Visible = False
                menuform.InitializeApplication()
            Else
                menuform.Show()
                Me.Visible = False
                menuform.ConvertMDB()
            End If

            Me.Close()
        Catch ex As Exception
            ' On failure the error is logged and shown, the dialog stays open, and Finally still
            ' restores the cursor.
            LogUtil.WriteLog(ex, Nothing)
            MessageBoxViewer.ShowErrorDialog(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' パスワードを設定します
    ''' </summary>
    ''' <param name="password">設定するパスワード</param>
    Private Sub SetPassword(ByVal password As String)
        Dim loginc As New Controller.Menu.LoginController()
        loginc.SetPassword(Me.password)
    End Sub
End Class

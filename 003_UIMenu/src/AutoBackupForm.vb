''' <summary>
''' Shows itself on load, runs the menu controller's automatic backup, then closes the form.
''' </summary>
Public Class AutoBackupForm

    Private Sub AutoBackupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Visible = True

        Dim cMenuController As New Controller.Menu.MenuController()

        'バックアップ処理呼出
        cMenuController.AutoBackup()

        ' Reached only after AutoBackup returns.
        Me.Close()

    End Sub

End Class

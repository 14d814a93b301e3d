' Dialog for changing the user's password: the first field must authenticate as the current
' password, and the second and third fields hold the new password and its repeat. The action click
' runs CheckInputData, asks for confirmation, then stores the second field through LoginController
' and closes. Each validation failure throws InvalidDataException carrying a message code and the
' offending field, which the click handler shows and focuses while the dialog stays open.
Imports Business.Auth

Public Class ChangePassWordForm

    Public Sub New()
        MyBase.New
        InitializeComponent()
        ' Mono closes a modal form as soon as a button sets its DialogResult, before the Click
        ' handler has checked the input, so the action button sets none and closes on success.
        btn_Action.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_Action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Action.Click
        Try
            CheckInputData()

            ' Answering No returns without saving or closing, so the user can still edit the
            ' fields.
            If (MessageBoxViewer.ShowDialog("QKC006") = Windows.Forms.DialogResult.No) Then
                Return
            End If

            Dim control As New Controller.Menu.LoginController()
            control.SetPassword(ied_Password2.Text)
            Me.Close()
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode())
            If Not ex.GetControl Is Nothing Then
                ex.GetControl.Focus()
            End If
            ' The form's DialogResult is reset so the dialog stays open after a rejected input.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Catch ex As Exception
            ' Any other failure, including one from SetPassword, is shown as an error and the
            ' dialog stays open.
            MessageBoxViewer.ShowErrorDialog(ex)
            Me.DialogResult = Windows.Forms.DialogResult.None
        End Try
    End Sub

    Public Sub CheckInputData()
        ' Resetting all colours first clears pink marks left by an earlier attempt, so only the
        ' field failing this run is highlighted.
        Me.ied_Password1.BackColor = Color.White
        Me.ied_Password2.BackColor = Color.White
        Me.ied_Password3.BackColor = Color.White


        'チェック(必須)
        UIDataValidator.CheckRequire(Me.ied_Password1)
        UIDataValidator.CheckRequire(Me.ied_Password2)
        UIDataValidator.CheckRequire(Me.ied_Password3)

        ' Checks stop at the first failure: a 7-character first field throws WKW005 before the
        ' other two lengths are checked.
        If (Me.ied_Password1.Text.Length < 8) Then
            ied_Password1.BackColor = Color.Pink
            Throw New InvalidDataException("WKW005", Me.ied_Password1)
        Else
            ied_Password1.BackColor = Color.White
        End If

        If (Me.ied_Password2.Text.Length < 8) Then
            ied_Password2.BackColor = Color.Pink
            Throw New InvalidDataException("WKW005", Me.ied_Password2)
        Else
            ied_Password2.BackColor = Color.White
        End If

        If (Me.ied_Password3.Text.Length < 8) Then
            ied_Password3.BackColor = Color.Pink
            Throw New InvalidDataException("WKW005", Me.ied_Password3)
        Else
            ied_Password3.BackColor = Color.White
        End If

        'チェック(半角英数小文字)
        UIDataValidator.CheckNumberSmallLetter(Me.ied_Password1)
        UIDataValidator.CheckNumberSmallLetter(Me.ied_Password2)
        UIDataValidator.CheckNumberSmallLetter(Me.ied_Password3)

        'ログイン認証
        Try
            ' Authentication runs only after the format checks pass, and a rejected current
            ' password is reported as WKW007 on the first field.
            Dim control As New Controller.Menu.LoginController()
            control.Authenticate(Me.ied_Password1.Text)
            Me.ied_Password1.BackColor = Color.White
        Catch urae As AuthenticationException
            ied_Password1.BackColor = Color.Pink
            Throw New InvalidDataException("WKW007", Me.ied_Password1)
        End Try

        '新しいパスワードの確認
        If Not Me.ied_Password2.Text.Equals(Me.ied_Password3.Text) Then
            Me.ied_Password2.BackColor = Color.Pink
            Me.ied_Password3.BackColor = Color.Pink
            Throw New InvalidDataException("WKW006", Me.ied_Password2)
        Else
            Me.ied_Password2.BackColor = Color.White
            Me.ied_Password3.BackColor = Color.White
        End If
    End Sub

End Class

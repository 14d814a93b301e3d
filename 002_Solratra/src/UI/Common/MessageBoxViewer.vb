Imports Util.Resource

Namespace UI
    ''' <summary>
    ''' メッセージ表のメッセージを表示する。コードの先頭の文字で種類を決める
    ''' (Q: はい/いいえの確認、W: 警告、I: 情報、E: エラー)。
    ''' </summary>
    Public Class MessageBoxViewer

        ''' <summary>
        ''' Caption of every box shown here.
        ''' </summary>
        Private Const TITLE As String = "介護保険請求"

        Public Shared Function ShowDialog(ByVal code As String) As DialogResult
            Return ShowDialog(code, Nothing)
        End Function

        Public Shared Function ShowDialog(ByVal code As String, ByVal params() As String) As DialogResult
            ' The text is looked up in UIMessageResource by code. With params, String.Format fills
            ' {0}, {1}…; for example, UIDataValidator passes the digit count with WKN303.
            Dim text As String = UIMessageResource.GetInstance().GetUIMessage(code).GetMessage()
            If params IsNot Nothing Then
                text = String.Format(text, params)
            End If
            ' Only the first character picks buttons and icon. Only "Q" gives Yes/No, so only it
            ' can return Yes or No. "I" and any unknown prefix fall to Information, and an empty
            ' code makes Substring throw.
            Select Case code.Substring(0, 1)
                Case "Q"
                    Return MessageBox.Show(text, TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case "W"
                    Return MessageBox.Show(text, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "E"
                    Return MessageBox.Show(text, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    Return MessageBox.Show(text, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End Function

        ''' <summary>
        ''' The Exception overloads show ex.Message directly, without the message table. For
        ''' InvalidDataException that message is the bare code.
        ''' </summary>
        Public Shared Function ShowErrorDialog(ByVal ex As Exception) As DialogResult
            Return MessageBox.Show(ex.Message, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Function

        Public Shared Function ShowWarningDialog(ByVal ex As Exception) As DialogResult
            Return MessageBox.Show(ex.Message, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Function

        Public Shared Function ShowConfirmDialog(ByVal ex As Exception) As DialogResult
            Return MessageBox.Show(ex.Message, TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Function

        Public Shared Function ShowInformationDialog(ByVal ex As Exception) As DialogResult
            Return MessageBox.Show(ex.Message, TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Function

    End Class
End Namespace

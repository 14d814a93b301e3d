Namespace CustomControl
    ''' <summary>
    ''' 文字入力欄(AllowSpace が Integer なら数字だけを受け付ける)
    ''' </summary>
    Public Class CustomTextBox
        Inherits TextBox

        ''' <summary>受け付ける文字</summary>
        Public Enum DataType
            All
            [Integer]
            すべて = All
        End Enum

        Public Property AllowSpace As DataType = DataType.All
        ''' <summary>ハイフンを受け付けるか</summary>
        Public Property Canhyphen As Boolean = True
        ''' <summary>使用不可のときの背景色</summary>
        Public Property DisabledBackColor As Color = SystemColors.Control
        ''' <summary>書式("9" 数字、"HＺ" 全角・半角など)</summary>
        Public Property Format As String = String.Empty

        ''' <summary>
        ''' Control characters such as backspace always pass. In Integer mode only digits follow.
        ''' With Canhyphen False, "-" is refused in either mode.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Char.IsControl(e.KeyChar) Then Return
            If (AllowSpace = DataType.Integer AndAlso Not Char.IsDigit(e.KeyChar)) OrElse (Not Canhyphen AndAlso e.KeyChar = "-"c) Then
                e.Handled = True
            End If
        End Sub

    End Class
End Namespace

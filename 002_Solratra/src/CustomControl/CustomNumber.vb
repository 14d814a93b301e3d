Namespace CustomControl
    ''' <summary>
    ''' 数値入力欄(数字と符号だけを受け付け、Value で値を返す)
    ''' </summary>
    Public Class CustomNumber
        Inherits TextBox

        ''' <summary>値の種類</summary>
        Public Enum DataType
            [Integer]
            [Decimal]
        End Enum

        ''' <summary>
        ''' Decimal makes the key filter accept "."; Integer refuses it.
        ''' </summary>
        Public Property ValueSign As DataType = DataType.Integer
        ''' <summary>使用不可のときの背景色</summary>
        Public Property DisabledBackColor As Color = SystemColors.Control
        ''' <summary>表示用か</summary>
        Public Property IsHyouji As Boolean
        Public Property NegativeColor As Color = Color.Red
        Public Property UseNegativeColor As Boolean

        ''' <summary>入力されている値(空なら 0)</summary>
        Public ReadOnly Property Value As Decimal
            Get
                Dim result As Decimal = 0
                ' Commas are removed first, so "1,234" gives 1234. Text that TryParse rejects,
                ' such as "" or "-" alone, leaves the result at 0.
                Decimal.TryParse(Text.Replace(",", ""), result)
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Only control keys, digits, "-" and (for Decimal) "." reach the text; every other typed
        ''' character is marked handled. Where the "-" goes is not checked, and Value turns text it
        ''' cannot parse into 0.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c _
               OrElse (ValueSign = DataType.Decimal AndAlso e.KeyChar = "."c) Then
                Return
            End If
            e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            ' The color is set before the base call, so TextChanged handlers already see the new
            ' ForeColor. When UseNegativeColor is False, ForeColor is left as it is.
            If UseNegativeColor Then
                ForeColor = If(Value < 0, NegativeColor, SystemColors.WindowText)
            End If
            MyBase.OnTextChanged(e)
        End Sub

    End Class
End Namespace

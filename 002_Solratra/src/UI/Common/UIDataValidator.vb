Imports System.Text
Imports CustomControl
Imports Util

Namespace UI
    ''' <summary>
    ''' 画面の入力チェック。誤りは欄を桃色にし、メッセージコードと欄を持つ InvalidDataException で知らせる
    ''' </summary>
    Public Class UIDataValidator

        ''' <summary>
        ''' Colors the field pink and throws, so the first failing check stops the caller's
        ''' sequence. The date control is colored through ComboColor, which paints its three inner
        ''' fields. The pink is not reset here.
        ''' </summary>
        Private Shared Sub Fail(ByVal ctrl As Control, ByVal code As String, ByVal ParamArray params() As String)
            If TypeOf ctrl Is CustomDateTime Then
                DirectCast(ctrl, CustomDateTime).ComboColor = Color.Pink
            Else
                ctrl.BackColor = Color.Pink
            End If
            ' With no extra arguments, params is an empty array. It is turned into Nothing so
            ' MessageBoxViewer skips String.Format.
            Throw New InvalidDataException(code, If(params.Length = 0, Nothing, params), ctrl)
        End Sub

        ''' <summary>入力されているか(コンボボックスは項目が選ばれているか、年月欄は年月があるか)</summary>
        Public Shared Sub CheckRequire(ByVal ctrl As Control)
            Dim empty As Boolean
            If TypeOf ctrl Is CustomDateTime Then
                ' The date control counts as empty when any of era, year or month is missing,
                ' since DominicalDate is empty then. ComboBox covers CustomComboBox as well. Other
                ' controls use trimmed text, so spaces alone count as empty.
                empty = DirectCast(ctrl, CustomDateTime).DominicalDate.Length = 0
            ElseIf TypeOf ctrl Is ComboBox Then
                empty = DirectCast(ctrl, ComboBox).SelectedIndex < 0
            Else
                empty = ctrl.Text.Trim().Length = 0
            End If
            If empty Then Fail(ctrl, "WKN301")
        End Sub

        ''' <summary>半角・全角の空白を含まないか</summary>
        Public Shared Sub CheckContainHalfSpace(ByVal ctrl As Control)
            ' Checks both the ASCII space and the full-width ideographic space (U+3000).
            If ctrl.Text.Contains(" ") OrElse ctrl.Text.Contains("　") Then Fail(ctrl, "WKN302")
        End Sub

        ''' <summary>数字 digits 桁か</summary>
        Public Shared Sub CheckDigitNumber(ByVal ctrl As Control, ByVal digits As Integer)
            ' The pattern is built from digits: 8 gives ^[0-9]{8}$, exactly eight ASCII digits, so
            ' full-width digits fail. The count is also passed as the message argument.
            If Not RegularExpressions.Regex.IsMatch(ctrl.Text, "^[0-9]{" & digits & "}$") Then Fail(ctrl, "WKN303", CStr(digits))
        End Sub

        ''' <summary>年月が startDate(yyyyMMdd)以降か</summary>
        Public Shared Sub CheckStartRange(ByVal ctrl As CustomDateTime, ByVal startDate As String)
            ' An empty date passes here and is left to CheckRequire. Both dates are compared as
            ' numbers, so 20150401 before a start of 20150601 fails. The message then shows the
            ' start's year-month in Japanese, which needs startDate to have at least six
            ' characters.
            If ctrl.DominicalDate.Length > 0 AndAlso DateUtil.ToNumberDate(ctrl.DominicalDate) < DateUtil.ToNumberDate(startDate) Then
                Fail(ctrl, "WKN304", DateUtil.ToJapaneseMonth(startDate.Substring(0, 6)))
            End If
        End Sub

        ''' <summary>半角英数小文字(0-9, a-z)だけか</summary>
        Public Shared Sub CheckNumberSmallLetter(ByVal ctrl As Control)
            ' Empty text passes because of "*". Uppercase letters, full-width characters and
            ' symbols such as "-" fail.
            If Not RegularExpressions.Regex.IsMatch(ctrl.Text, "^[0-9a-z]*$") Then Fail(ctrl, "WKN306")
        End Sub

        ''' <summary>値が min～max か(未入力も誤り)。誤りは code のメッセージ</summary>
        Public Shared Sub CheckRange(ByVal ctrl As CustomNumber, ByVal min As Integer, ByVal max As Integer, ByVal code As String)
            ' Blank text fails before the range is tested. Value strips commas and compares as a
            ' decimal: with min 1 and max 99, "1,000" fails and "1.5" passes.
            If ctrl.Text.Trim().Length = 0 OrElse ctrl.Value < min OrElse ctrl.Value > max Then Fail(ctrl, code)
        End Sub

        ''' <summary>
        ''' 欄(sender)の文字がシフトJISで表せるかを確かめ、表せない文字があれば欄を桃色にしてメッセージを出す
        ''' (欄を離れるときに使うので、例外は投げない)
        ''' </summary>
        Public Shared Function CheckUnicodeCharacterInclude2(ByVal sender As Object) As Boolean
            Dim ctrl As Control = DirectCast(sender, Control)
            ' ExceptionFallback makes GetBytes throw on the first character Shift_JIS lacks,
            ' instead of writing a replacement character.
            Dim sjis As Encoding = Encoding.GetEncoding("shift_jis", EncoderFallback.ExceptionFallback, DecoderFallback.ExceptionFallback)
            Try
                sjis.GetBytes(ctrl.Text)
                Return True
            Catch ex As EncoderFallbackException
                ' Unlike Fail, this throws nothing; the caller decides from False. The field stays
                ' pink after the message is closed.
                ctrl.BackColor = Color.Pink
                MessageBoxViewer.ShowDialog("WKN305")
                Return False
            End Try
        End Function

    End Class
End Namespace

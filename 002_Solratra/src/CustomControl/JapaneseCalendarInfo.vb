Namespace CustomControl
    ''' <summary>
    ''' 和暦の元号の情報(日付入力欄が使う)
    ''' </summary>
    Public Class JapaneseCalendarInfo

        ''' <summary>扱う元号の範囲</summary>
        Public Enum JapaneseCalendarGetType
            ''' <summary>明治から3000年までの元号</summary>
            Is3000YaerNenGou
        End Enum

        ''' <summary>
        ''' Shared by the whole process and filled on first use. GetEraNames hands out this array
        ''' itself, so changing an element changes it for every later caller.
        ''' </summary>
        Private Shared eraNames() As String

        ''' <summary>元号の一覧を作る(新しい順)</summary>
        Public Shared Sub CreateCalendarInfo()
            eraNames = New String() {"令和", "平成", "昭和", "大正", "明治"}
        End Sub

        ''' <summary>元号の一覧(新しい順)</summary>
        Public Shared Function GetEraNames() As String()
            ' Builds the list on first use, so callers need not call CreateCalendarInfo first.
            ' Calling that method again replaces the array with an equal one.
            If eraNames Is Nothing Then CreateCalendarInfo()
            Return eraNames
        End Function

    End Class
End Namespace

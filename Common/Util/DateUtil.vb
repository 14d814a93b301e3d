Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Util
    ''' <summary>
    ''' 日付の変換(西暦 yyyyMM / yyyyMMdd と和暦「平成27年04月」)
    ''' </summary>
    Public Class DateUtil

        ''' <summary>元号と開始日(新しい順)</summary>
        Private Shared ReadOnly Eras() As KeyValuePair(Of String, Date) = {
            New KeyValuePair(Of String, Date)("令和", #5/1/2019#),
            New KeyValuePair(Of String, Date)("平成", #1/8/1989#),
            New KeyValuePair(Of String, Date)("昭和", #12/25/1926#),
            New KeyValuePair(Of String, Date)("大正", #7/30/1912#),
            New KeyValuePair(Of String, Date)("明治", #1/25/1868#)}

        ''' <summary>
        ''' The pattern is anchored and takes an era name, a year given as digits or 元, a month, and
        ''' an optional day.
        ''' </summary>
        Private Shared ReadOnly JapanesePattern As New Regex("^(明治|大正|昭和|平成|令和)(\d+|元)年(\d+)月(?:(\d+)日)?$")

        ''' <summary>元号と元号の年(d の日の元号)</summary>
        Private Shared Function ToEra(ByVal d As Date, ByRef year As Integer) As String
            ' Eras is ordered newest first, so the first era whose start is not after d is the
            ' correct one. Example: a day in 2020 gives 令和 with year 2020 − 2019 + 1 = 2.
            For Each era As KeyValuePair(Of String, Date) In Eras
                If d >= era.Value Then
                    year = d.Year - era.Value.Year + 1
                    Return era.Key
                End If
            Next
            ' A date before the earliest era gets an empty era name and its Gregorian year.
            year = d.Year
            Return String.Empty
        End Function

        ''' <summary>yyyyMM(dd) を日付にする。日付でなければ False</summary>
        Private Shared Function TryParseDominical(ByVal value As String, ByRef d As Date) As Boolean
            If value Is Nothing Then Return False
            ' A six-character value is padded with day 01. Anything else must match yyyyMMdd
            ' exactly, so "999999" becomes "99999901", fails on month 99, and returns False.
            If value.Length = 6 Then value &= "01"
            ' The invariant culture forces the Gregorian calendar whatever the user's culture is.
            Return Date.TryParseExact(value, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        ''' <summary>和暦の年月日を西暦の日付にする。和暦でなければ False</summary>
        Private Shared Function TryParseJapanese(ByVal value As String, ByRef d As Date) As Boolean
            Dim m As Match = JapanesePattern.Match(If(value, String.Empty).Trim())
            If Not m.Success Then Return False
            ' 元 stands for year 1 of the era.
            Dim year As Integer = If(m.Groups(2).Value = "元", 1, CInt(m.Groups(2).Value))
            Dim day As Integer = If(m.Groups(4).Success, CInt(m.Groups(4).Value), 1)
            For Each era As KeyValuePair(Of String, Date) In Eras
                If era.Key = m.Groups(1).Value Then
                    ' Example: 平成27年04月 gives 1989 + 27 − 1 = 2015, month 4, day 1. The era's end
                    ' is not checked. An impossible month or day such as 13月 makes the Date
                    ' constructor throw instead of returning False.
                    d = New Date(era.Value.Year + year - 1, CInt(m.Groups(3).Value), day)
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>西暦年月(yyyyMM)を和暦年月(平成27年04月)にする。年月でない値(999999 など)はそのまま返す</summary>
        Public Shared Function ToJapaneseMonth(ByVal yyyymm As String) As String
            Dim d As Date
            If Not TryParseDominical(yyyymm, d) Then Return yyyymm
            Dim year As Integer
            Dim era As String = ToEra(d, year)
            ' The year is padded to two digits, so year 1 prints as 01, not 元. Example: "201504"
            ' gives 2015 − 1989 + 1 = 27, so "平成27年04月".
            Return era & year.ToString("00") & "年" & d.Month.ToString("00") & "月"
        End Function

        ''' <summary>和暦年月(平成27年04月)を西暦年月(yyyyMM)にする。西暦の値はその年月を返す</summary>
        Public Shared Function ToDominicalMonth(ByVal japaneseMonth As String) As String
            Dim d As Date
            ' This reverses ToJapaneseMonth: 平成27年04月 becomes "201504".
            If TryParseJapanese(japaneseMonth, d) Then Return d.ToString("yyyyMM")
            ' A numeric value of six or more characters is cut to its year and month, so
            ' "20150415" becomes "201504". Other values, such as "999" or free text, are returned
            ' unchanged.
            If japaneseMonth IsNot Nothing AndAlso japaneseMonth.Length >= 6 AndAlso IsNumeric(japaneseMonth) Then
                Return japaneseMonth.Substring(0, 6)
            End If
            Return japaneseMonth
        End Function

        ''' <summary>日付の西暦年月(yyyyMM)</summary>
        Public Shared Function ToDominicalMonth(ByVal d As Date) As String
            ' The invariant culture keeps the year Gregorian on any user culture.
            Return d.ToString("yyyyMM", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>西暦の年月日(yyyyMMdd、yyyyMM は 1 日)を比較できる数値にする</summary>
        Public Shared Function ToNumberDate(ByVal yyyymmdd As String) As Integer
            ' Example: "201504" becomes 20150401, so these numbers sort in date order. A
            ' non-numeric value makes CInt throw, and Nothing throws on Length.
            If yyyymmdd.Length = 6 Then yyyymmdd &= "01"
            Return CInt(yyyymmdd)
        End Function

        ''' <summary>日付の西暦年月日(yyyyMMdd)</summary>
        Public Shared Function ToDominicalDate(ByVal d As Date) As String
            Return d.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>西暦年月日(yyyyMMdd)を日付にする</summary>
        Public Shared Function ToDate(ByVal yyyymmdd As String) As Date
            ' Unlike the Try helpers, this throws FormatException for anything that is not exactly
            ' yyyyMMdd.
            Return Date.ParseExact(yyyymmdd, "yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>西暦年月日(yyyyMMdd)を和暦年月日(令和08年12月15日)にする</summary>
        Public Shared Function ToJapaneseDate(ByVal yyyymmdd As String) As String
            Dim d As Date
            If Not TryParseDominical(yyyymmdd, d) Then Return yyyymmdd
            Dim year As Integer
            Dim era As String = ToEra(d, year)
            ' Example: "20150415" gives "平成27年04月15日", with year, month and day each padded to two
            ' digits.
            Return era & year.ToString("00") & "年" & d.Month.ToString("00") & "月" & d.Day.ToString("00") & "日"
        End Function

        ''' <summary>メニューに出す和暦年月(令和8年11月)</summary>
        Public Shared Function ToJapaneseMonthMenu(ByVal d As Date) As String
            Dim year As Integer
            ' The era is judged on the first of the month, so a month in which an era began early
            ' keeps the new era. A month in which it began later keeps the old one: January 1989
            ' is 昭和 1989 − 1926 + 1 = 64, because 平成 starts on the 8th. Year and month are not
            ' padded here.
            Dim era As String = ToEra(New Date(d.Year, d.Month, 1), year)
            Return era & year & "年" & d.Month & "月"
        End Function

        ''' <summary>取り込んだマスタの版の和暦年月(yyyyMM(dd) → 令和6年4月)</summary>
        Public Shared Function ToImportJapaneseMonthSupport(ByVal yyyymm As String) As String
            Dim d As Date
            ' Keeps at most the first six characters, so "20240401" is read as "202404". A value
            ' shorter than six characters fails the exact parse and is returned unchanged, as is
            ' Nothing.
            If Not TryParseDominical(If(yyyymm, String.Empty).Substring(0, Math.Min(6, If(yyyymm, String.Empty).Length)), d) Then Return yyyymm
            Return ToJapaneseMonthMenu(d)
        End Function

    End Class
End Namespace

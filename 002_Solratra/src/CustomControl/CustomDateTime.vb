Imports Util

Namespace CustomControl
    ''' <summary>
    ''' 和暦の年月入力欄(元号・年・月)。DominicalDate は西暦 yyyyMMdd(年月は 1 日)、JapaneseDate は和暦年月
    ''' </summary>
    Public Class CustomDateTime
        Inherits UserControl

        ''' <summary>入力する単位</summary>
        Public Enum FormatType
            YYYYMM
        End Enum

        ''' <summary>利用者が年月を変えたとき</summary>
        Public Event DateChanged As EventHandler

        ''' <summary>
        ''' Era list, newest first, from JapaneseCalendarInfo. SetMonth selects the era by the first
        ''' two characters of the Japanese month text, so those characters have to match an entry
        ''' here.
        ''' </summary>
        Private WithEvents cmb_Era As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 60}
        ''' <summary>
        ''' Two-digit era year. Input_Changed treats text that does not parse as a whole number, or
        ''' is below 1, as no date.
        ''' </summary>
        Private WithEvents txt_Year As New TextBox With {.MaxLength = 2, .Width = 28, .TextAlign = HorizontalAlignment.Right}
        ''' <summary>
        ''' Items are "01" to "12", so SelectedIndex + 1 is the month. SetMonth uses the same
        ''' mapping in reverse.
        ''' </summary>
        Private WithEvents cmb_Month As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 44}
        ''' <summary>
        ''' The single source of the value: Gregorian yyyyMM, or empty when nothing or only part is
        ''' entered. DominicalDate, JapaneseDate and Text are all derived from it.
        ''' </summary>
        Private yyyymm As String = String.Empty
        ''' <summary>
        ''' True while SetMonth fills the fields. Their change events then neither recompute yyyymm
        ''' nor raise DateChanged.
        ''' </summary>
        Private updating As Boolean

        Public Property CalendarType As JapaneseCalendarInfo.JapaneseCalendarGetType
        Public Property Format As FormatType = FormatType.YYYYMM
        ''' <summary>入力できる最初の日(yyyyMMdd)</summary>
        Public Property InitialDate As String = String.Empty

        Public Sub New()
            cmb_Era.Items.AddRange(JapaneseCalendarInfo.GetEraNames())
            For m As Integer = 1 To 12
                cmb_Month.Items.Add(m.ToString("00"))
            Next
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Margin = Padding.Empty}
            panel.Controls.AddRange(New Control() {cmb_Era, txt_Year, New Label With {.Text = "年", .AutoSize = True, .Margin = New Padding(0, 5, 0, 0)},
                                                   cmb_Month, New Label With {.Text = "月", .AutoSize = True, .Margin = New Padding(0, 5, 0, 0)}})
            ' Each child keeps its own top margin (5 for the two labels) but gets zero left and
            ' bottom and 2 on the right, giving a small even gap between the pieces.
            For Each c As Control In panel.Controls
                c.Margin = New Padding(0, c.Margin.Top, 2, 0)
            Next
            Controls.Add(panel)
        End Sub

        ''' <summary>元号・年・月の欄の背景色</summary>
        Public Property ComboColor As Color
            Get
                ' Reading only the year box is enough, because the setter gives all three fields
                ' the same color.
                Return txt_Year.BackColor
            End Get
            Set(ByVal value As Color)
                cmb_Era.BackColor = value
                txt_Year.BackColor = value
                cmb_Month.BackColor = value
            End Set
        End Property

        ''' <summary>西暦の年月日(yyyyMMdd。未入力なら空文字)。設定は yyyyMM か yyyyMMdd</summary>
        Public Property DominicalDate As String
            Get
                ' The day is always "01": for yyyymm "201504" the getter returns "20150401".
                Return If(yyyymm.Length = 0, String.Empty, yyyymm & "01")
            End Get
            Set(ByVal value As String)
                ' Only the first six characters are kept, so "20150415" and "201504" both set
                ' April 2015. A non-empty value shorter than six characters makes Substring throw.
                SetMonth(If(String.IsNullOrEmpty(value), String.Empty, value.Substring(0, 6)))
            End Set
        End Property

        ''' <summary>和暦の年月(平成27年04月。未入力なら空文字)</summary>
        Public Property JapaneseDate As String
            Get
                Return If(yyyymm.Length = 0, String.Empty, DateUtil.ToJapaneseMonth(yyyymm))
            End Get
            Set(ByVal value As String)
                SetMonth(If(String.IsNullOrEmpty(value), String.Empty, DateUtil.ToDominicalMonth(value)))
            End Set
        End Property

        ''' <summary>
        ''' Text is the Japanese year-month, so reading or assigning Text goes through the same
        ''' conversions as JapaneseDate.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return JapaneseDate
            End Get
            Set(ByVal value As String)
                JapaneseDate = value
            End Set
        End Property

        ''' <summary>
        ''' Stores the yyyyMM first, then updates the three fields with updating set. DateChanged is
        ''' therefore raised only for user edits, not for values set by code.
        ''' </summary>
        Private Sub SetMonth(ByVal value As String)
            yyyymm = value
            updating = True
            If value.Length = 0 Then
                cmb_Era.SelectedIndex = -1
                txt_Year.Text = String.Empty
                cmb_Month.SelectedIndex = -1
            Else
                ' With the 平成27年04月 form from the JapaneseDate summary, characters 0–1 give the
                ' era 平成 and characters 2–3 give the year 27. The month comes from the yyyyMM
                ' itself: "04" gives index 4 − 1 = 3.
                Dim japanese As String = DateUtil.ToJapaneseMonth(value)
                cmb_Era.SelectedItem = japanese.Substring(0, 2)
                txt_Year.Text = japanese.Substring(2, 2)
                cmb_Month.SelectedIndex = CInt(value.Substring(4, 2)) - 1
            End If
            updating = False
        End Sub

        ''' <summary>利用者の入力から年月を求める(欠けていれば未入力)</summary>
        Private Sub Input_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_Era.SelectedIndexChanged, txt_Year.TextChanged, cmb_Month.SelectedIndexChanged
            If updating Then Return
            Dim year As Integer
            ' Any missing piece leaves the value empty instead of a partial date. The missing
            ' piece can be no era, no month, or year text that is not a whole number or is below
            ' 1.
            If cmb_Era.SelectedIndex < 0 OrElse cmb_Month.SelectedIndex < 0 OrElse Not Integer.TryParse(txt_Year.Text, year) OrElse year < 1 Then
                yyyymm = String.Empty
            Else
                ' Rebuilds the Japanese text in the form JapaneseDate uses and converts it to
                ' yyyyMM. For example, 平成, year 5 and month "04" give 平成05年04月.
                yyyymm = DateUtil.ToDominicalMonth(CStr(cmb_Era.SelectedItem) & year.ToString("00") & "年" & CStr(cmb_Month.SelectedItem) & "月")
            End If
            ' Raised for every user edit, including edits that leave the value empty.
            RaiseEvent DateChanged(Me, EventArgs.Empty)
        End Sub

    End Class
End Namespace

Imports System.Drawing.Printing
Imports Business.ControlMaster
Imports Business.ControlMaster.TO
Imports Business.Ledger.MInsurance.TO
Imports Business.Master.TO

Namespace Print
    ''' <summary>
    ''' 保険者台帳。保険者の期間の情報、区分支給限度基準額、サービス種類別の給付制限額と地域単価を既定のプリンタに印刷する。
    ''' </summary>
    Public Class InsuranceReportPrint

        ''' <summary>
        ''' Filled by Print before printing starts and only read by PrintPage, so PrintPage relies
        ''' on Print having run first.
        ''' </summary>
        Private lines As List(Of String)

        ''' <param name="japaneseMonth">期間の開始年月(和暦)</param>
        Public Sub Print(ByVal japaneseMonth As String, ByVal insurance As Insurance)
            ' All text is built before document.Print, so the page handler only draws. No printer
            ' settings are changed, so the output goes to the default printer.
            lines = CreateLines(japaneseMonth, insurance)
            Using document As New PrintDocument()
                document.DocumentName = "保険者台帳 " & insurance.GetInsuranceNo()
                AddHandler document.PrintPage, AddressOf PrintPage
                document.Print()
            End Using
        End Sub

        Private Function CreateLines(ByVal japaneseMonth As String, ByVal insurance As Insurance) As List(Of String)
            Dim district As String = String.Empty
            ' Finds the district name by scanning the code list. With no match the line stays
            ' blank; with duplicate codes the last match wins.
            For Each codeName As CodeName In CodeNameMaster.GetInstance().GetChiikiKubun()
                If codeName.GetCode() = insurance.GetDistrictTypeCode() Then district = codeName.GetName()
            Next
            Dim limits As InsuranceDivisionPayLimitBase = insurance.GetInsuranceDivisionPayLimitBase()
            Dim result As New List(Of String) From {
                "保険者番号　　" & insurance.GetInsuranceNo(),
                "保険者名称　　" & insurance.GetInsuranceName(),
                "期間　　　　　" & japaneseMonth & " ～ " & If(insurance.GetEndMonth() = "999999", String.Empty, Util.DateUtil.ToJapaneseMonth(insurance.GetEndMonth())),
                "区分　　　　　" & If(insurance.GetInsuranceTypeCode() = "1", "証記載保険者", "市町村助成費（社福軽減）の請求先"),
                "地域区分　　　" & district,
                String.Empty,
                "区分支給限度基準額　事業対象者 " & Format(limits.GetNeedOfJigyoAmount(), "#,##0"),
                "要支援1～2  " & Amounts(limits, 0, 1),
                "要介護1～5  " & Amounts(limits, 2, 6),
                String.Empty,
                "種類　要支援1～2 / 要介護1～5 / 基準該当"}
            ' One line per service: the kind code, the support amounts, the care amounts, then the
            ' base rate with "%". When the kind does not allow a rate, "－" is printed instead.
            For Each service As InsuranceService In insurance.GetInsuranceServices()
                result.Add(service.GetServiceKindCode() & "　" & Amounts(service.GetInsuranceServiceKindPayLimitBase(), 0, 1) & " / " &
                           Amounts(service.GetInsuranceServiceKindPayLimitBase(), 2, 6) & " / " &
                           If(service.GetServiceKind().CanSetBseServiceExpenseRate(), service.GetBaseServiceExpenseRate() & "%", "－"))
            Next
            ' The area price section, with its blank separator line, is printed only when the list
            ' exists and has entries.
            If insurance.GetInsuranceAreaPriceList() IsNot Nothing AndAlso insurance.GetInsuranceAreaPriceList().Count > 0 Then
                result.Add(String.Empty)
                Dim costs As New List(Of String)
                For Each cost As InsuranceDistrictCost In insurance.GetInsuranceAreaPriceList()
                    costs.Add(cost.GetServiceKindCode() & ":" & cost.GetPayrollTypeCode())
                Next
                ' Each entry prints as the service kind code, a colon and the payroll type code,
                ' separated by spaces.
                result.Add("総合事業の給与体系　" & String.Join(" ", costs))
            End If
            Return result
        End Function

        ''' <summary>給付制限額の first～last 番目(要支援1, 要支援2, 要介護1～5)</summary>
        Private Shared Function Amounts(ByVal limits As InsuranceServiceKindPayLimitBase, ByVal first As Integer, ByVal last As Integer) As String
            ' Fixed order: indices 0–6 are support 1, support 2 and care 1–5. first and last are
            ' inclusive, so (2, 6) gives five amounts.
            Dim values() As Integer = {limits.GetNeedOfSupport1Amount(), limits.GetNeedOfSupport2Amount(), limits.GetNeedOfCare1Amount(), limits.GetNeedOfCare2Amount(),
                                       limits.GetNeedOfCare3Amount(), limits.GetNeedOfCare4Amount(), limits.GetNeedOfCare5Amount()}
            Dim texts As New List(Of String)
            ' Example: first 0 and last 1 with amounts 50320 and 105310 give "50,320 105,310".
            For i As Integer = first To last
                texts.Add(Format(values(i), "#,##0"))
            Next
            Return String.Join(" ", texts)
        End Function

        ''' <summary>
        ''' Draws the whole report on one page. HasMorePages is always False, so lines past the
        ''' bottom margin are not carried onto a second page.
        ''' </summary>
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            ' 座標はポイントで扱う(余白は 1/100 インチ)
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' MarginBounds is in hundredths of an inch and a point is 1/72 inch, so the factor is
            ' 0.72: a margin of 100 becomes 72 points.
            Dim left As Single = e.MarginBounds.Left * 0.72F
            Dim y As Single = e.MarginBounds.Top * 0.72F
            Using titleFont As New Font("ＭＳ ゴシック", 18, FontStyle.Bold), font As New Font("ＭＳ ゴシック", 9)
                e.Graphics.DrawString("保険者台帳　" & DateTime.Today.ToString("yyyy/MM/dd"), titleFont, Brushes.Black, left, y)
                ' The title takes two of its own line heights, leaving a blank line below it.
                y += titleFont.GetHeight(e.Graphics) * 2
                For Each line As String In lines
                    e.Graphics.DrawString(line, font, Brushes.Black, left, y)
                    ' Body lines advance by 1.3 font heights.
                    y += font.GetHeight(e.Graphics) * 1.3F
                Next
            End Using
            e.HasMorePages = False
        End Sub

    End Class
End Namespace

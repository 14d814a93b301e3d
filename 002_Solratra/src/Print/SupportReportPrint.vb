Imports System.Drawing.Printing
Imports KDS_DL_SUPPORT

Namespace Print
    ''' <summary>
    ''' サポートの問い合わせ票。シリアルナンバー、問い合わせ先と環境情報を載せ、記入欄を空けて既定のプリンタに印刷する。
    ''' </summary>
    Public Class SupportReportPrint

        ''' <summary>
        ''' Read again on each Print and used only by PrintPage.
        ''' </summary>
        Private supportInfo As SupportInfoEntity

        Public Sub Print()
            ' The support data is loaded before printing so the page handler has it. Output goes
            ' to the default printer.
            supportInfo = New SupportDao().SupportInfoGet()
            Using document As New PrintDocument()
                document.DocumentName = "問い合わせ票"
                AddHandler document.PrintPage, AddressOf PrintPage
                document.Print()
            End Using
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim lines() As String = {
                "シリアルナンバー　" & supportInfo.SerialNo,
                "問い合わせ先　　　電話 " & supportInfo.Tel & "　FAX " & supportInfo.Fax & "　E-Mail " & supportInfo.Email,
                "OS　　　　　　　　" & supportInfo.OS & " " & supportInfo.ServicePack,
                "Internet Explorer " & supportInfo.InternetExplorerVersion,
                "伝送通信ソフト　　" & supportInfo.Kaigo_D_Version,
                "簡易入力ソフト　　" & supportInfo.Kaigo_L_Version}
            ' 座標はポイントで扱う(余白は 1/100 インチ)
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' The whole margin rectangle is converted from hundredths of an inch to points
            ' (×0.72), because PageUnit is Point. The field rules and the closing box use its
            ' right edge, width and bottom.
            Dim bounds As New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
            Dim left As Single = bounds.Left
            Dim y As Single = bounds.Top
            Using titleFont As New Font("ＭＳ ゴシック", 18, FontStyle.Bold), font As New Font("ＭＳ ゴシック", 10)
                Dim lineHeight As Single = font.GetHeight(e.Graphics)
                e.Graphics.DrawString("問い合わせ票　" & DateTime.Today.ToString("yyyy/MM/dd"), titleFont, Brushes.Black, left, y)
                y += titleFont.GetHeight(e.Graphics) * 2
                For Each line As String In lines
                    e.Graphics.DrawString(line, font, Brushes.Black, left, y)
                    ' Information lines advance by 1.5 line heights.
                    y += lineHeight * 1.5F
                Next
                ' 記入欄
                For Each field As String In New String() {"事業所名", "ご担当者", "電話番号", "お問い合わせ内容"}
                    ' Each field gets one blank line height, the label, 1.5 line heights of space,
                    ' and then a rule across the margin width.
                    y += lineHeight
                    e.Graphics.DrawString(field, font, Brushes.Black, left, y)
                    y += lineHeight * 1.5F
                    e.Graphics.DrawLine(Pens.Black, left, y, bounds.Right, y)
                Next
                ' The last box runs from the final rule down to the bottom margin, leaving the
                ' remaining page as writing space under お問い合わせ内容.
                e.Graphics.DrawRectangle(Pens.Black, left, y, bounds.Width, bounds.Bottom - y)
            End Using
            ' Everything fits one page, so the document always ends here.
            e.HasMorePages = False
        End Sub

    End Class
End Namespace

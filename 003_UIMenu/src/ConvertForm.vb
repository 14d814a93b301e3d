''' <summary>
''' Draws a fixed "converting, please wait" notice on the picture box. It paints a 10-pixel
''' royal-blue border around a 220 by 70 area, fills a light-blue rectangle inset by 5 pixels, and
''' writes two text lines at y 15 and y 35. The pen, brush and font are created on each paint and
''' disposed afterwards.
''' </summary>
Public Class ConvertForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub pctbox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pctbox.Paint
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim p As New System.Drawing.Pen(System.Drawing.Color.RoyalBlue, 10)
        Dim b As New System.Drawing.SolidBrush(System.Drawing.Color.LightBlue)
        Dim f As New Font(FontFamily.GenericSansSerif, 10)

        g.DrawRectangle(p, 0, 0, 220, 70)
        g.FillRectangle(b, 5, 5, 210, 60)

        g.DrawString("コンバート中です。", _
            f, _
            Brushes.Black, _
            10, 15)
        g.DrawString("しばらくお待ちください。", _
            f, _
            Brushes.Black, _
            10, 35)

        f.Dispose()
        b.Dispose()
        p.Dispose()
    End Sub
End Class

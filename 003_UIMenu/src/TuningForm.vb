' Shows a fixed notice box asking the user to wait while optimization runs. Its only logic is the
' paint handler that draws the box and the text.
Imports System.Windows.Forms
Public Class TuningForm
    '----------------------------------------------------------------------
    '　機能：デフォルトコンストラクタ（フォームのサイズ、起動位置、バックカラー設定処理）
    '　引数：なし
    '----------------------------------------------------------------------
    Public Sub New()

#Region "初期処理"

        InitializeComponent()
#End Region
    End Sub
    Private Sub pctbox_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pctbox.Paint
        Dim g As Graphics = e.Graphics
        Dim p As New Pen(Color.RoyalBlue, 10)
        Dim b As New SolidBrush(Color.LightBlue)
        ' The 10-pixel pen is centred on the 220 by 70 outline, so the fill inset by 5 (210 by 60)
        ' meets the border's inner edge.
        g.DrawRectangle(p, 0, 0, 220, 70)
        g.FillRectangle(b, 5, 5, 210, 60)
        Dim myFont As New Font("ＭＳ ゴシック", 11, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        g.DrawString("最適化中です。", myFont, Brushes.Black, 10, 15)
        g.DrawString("しばらくお待ちください。", myFont, Brushes.Black, 10, 35)
        myFont.Dispose()
        b.Dispose()
        p.Dispose()
    End Sub

End Class

' Stand-in for AxSHDocVw.AxWebBrowser (the Internet Explorer ActiveX control): a plain control
' that shows the address it was sent to.
Imports System.ComponentModel

Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            BackColor = SystemColors.Window
        End Sub

        ''' <summary>デザイナーのリソースの ActiveX 状態(この代替では保持するだけ)</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>アドレスへ移動する(アドレスを表示する)</summary>
        Public Sub Navigate(ByVal url As String)
            Text = url
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace

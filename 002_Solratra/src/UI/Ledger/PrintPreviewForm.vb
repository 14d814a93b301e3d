' A message window for print preview that ignores Alt+F4 key-downs, so the shortcut cannot close
' it, and passes every other message to the base form.
Option Strict Off
Option Explicit On 

Namespace UI.Ledger
''' <summary>
''' 印刷プレビュー中を示すメッセージウィンドウを表示します。
''' </summary>
Public Class PrintPreviewForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しはWindows フォーム デザイナーで必要です。
        InitializeComponent()

    End Sub
    Public Shadows Sub Show()
        MyBase.Show()

    End Sub
    ''' <summary>
    ''' プレビュー画面出ているときの Alt+F4 制御
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SYSKEYDOWN As Integer = &H104
        Const VK_F4 As Integer = &H73

        If m.Msg = WM_SYSKEYDOWN Then
            If m.WParam.ToInt32() = VK_F4 Then
                ' Returning before MyBase.WndProc skips default processing, which would otherwise
                ' turn Alt+F4 into a close request.
                m.Result = IntPtr.Zero
                Return
            End If
        End If

        MyBase.WndProc(m)
    End Sub

End Class
End Namespace

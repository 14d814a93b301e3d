Namespace UI.Invoice
    ''' <summary>
    ''' 請求明細書
    ''' </summary>
    Public Class ScreenControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passes the screen title to the base form.
            MyBase.New("請求明細書")
        End Sub
        ''' <summary>
        ''' メニューから遷移用(flag は呼び出し元が渡す区分。この画面では使わない)
        ''' </summary>
        Public Overloads Sub Show(ByVal observer As IUIObserver, ByVal flag As Boolean)
            ' The flag is dropped and the base Show does the work, so True and False open the same
            ' screen.
            MyBase.Show(observer)
        End Sub
    End Class
End Namespace

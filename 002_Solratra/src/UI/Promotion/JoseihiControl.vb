Namespace UI.Promotion
    ''' <summary>
    ''' 市町村助成費請求書
    ''' </summary>
    Public Class JoseihiControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passes the screen title to the base form; nothing else is set up here.
            MyBase.New("市町村助成費請求書")
        End Sub
    End Class
End Namespace

Namespace UI.Benefit
    ''' <summary>
    ''' 様式第七の三
    ''' </summary>
    Public Class InvoiceSevenSOUserListControl
        Inherits MenuScreenForm
        Public Sub New()
            ' The title becomes the window caption; MenuScreenForm supplies font, size and
            ' centering.
            MyBase.New("様式第七の三")
        End Sub
    End Class
End Namespace

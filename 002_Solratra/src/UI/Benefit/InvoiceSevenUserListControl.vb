Namespace UI.Benefit
    ''' <summary>
    ''' 様式第七・七の二
    ''' </summary>
    Public Class InvoiceSevenUserListControl
        Inherits MenuScreenForm
        Public Sub New()
            ' This title becomes the window caption; MenuScreenForm supplies font, size and
            ' centering.
            MyBase.New("様式第七・七の二")
        End Sub
    End Class
End Namespace

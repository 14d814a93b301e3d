Namespace UI.Benefit
    ''' <summary>
    ''' 給付管理票
    ''' </summary>
    Public Class BenefitUserListControl
        Inherits MenuScreenForm
        Public Sub New()
            ' The title becomes the window caption; font, size and placement come from
            ' MenuScreenForm.
            MyBase.New("給付管理票")
        End Sub
    End Class
End Namespace

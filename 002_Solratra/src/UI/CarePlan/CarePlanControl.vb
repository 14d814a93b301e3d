Namespace UI.CarePlan
    ''' <summary>
    ''' サービス提供終了確認
    ''' </summary>
    Public Class CarePlanControl
        Inherits MenuScreenForm
        Public Sub New()
            ' The title becomes the window caption; font, size and placement come from
            ' MenuScreenForm.
            MyBase.New("サービス提供終了確認")
        End Sub
    End Class
End Namespace

Namespace UI.ExaminationOutcomePrint
    ''' <summary>
    ''' 審査結果印刷
    ''' </summary>
    Public Class ExaminationOutcomePrintControl
        Inherits MenuScreenForm
        ''' <summary>
        ''' The base constructor receives the screen title; nothing else is set up here.
        ''' </summary>
        Public Sub New()
            MyBase.New("審査結果印刷")
        End Sub
    End Class
End Namespace

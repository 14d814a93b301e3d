Namespace UI.Reexamination
    ''' <summary>
    ''' 再審査申立書
    ''' </summary>
    Public Class SaishinsaControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passing this title to the MenuScreenForm constructor is the only thing this class
            ' adds.
            MyBase.New("再審査申立書")
        End Sub
    End Class
End Namespace

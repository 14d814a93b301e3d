Namespace UI.Master
    ''' <summary>
    ''' 単位数マスタ取込み
    ''' </summary>
    Public Class ImportMasterControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passes the screen title to the base form; nothing else is set up here.
            MyBase.New("単位数マスタ取込み")
        End Sub
    End Class
End Namespace

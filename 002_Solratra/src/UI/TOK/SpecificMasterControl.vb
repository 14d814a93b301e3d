Namespace UI.TOK
    ''' <summary>
    ''' 特定診療マスタ登録
    ''' </summary>
    Public Class SpecificMasterControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Only the screen title is supplied here, through the MenuScreenForm constructor.
            MyBase.New("特定診療マスタ登録")
        End Sub
    End Class
End Namespace

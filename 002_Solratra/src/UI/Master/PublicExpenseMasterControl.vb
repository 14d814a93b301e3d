Namespace UI.Master
    ''' <summary>
    ''' 公費マスタ登録
    ''' </summary>
    Public Class PublicExpenseMasterControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passes the screen title to the base form; nothing else is set up here.
            MyBase.New("公費マスタ登録")
        End Sub
    End Class
End Namespace

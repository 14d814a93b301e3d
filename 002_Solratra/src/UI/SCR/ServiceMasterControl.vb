Namespace UI.SCR
    ''' <summary>
    ''' 単位数マスタ登録
    ''' </summary>
    Public Class ServiceMasterControl
        Inherits MenuScreenForm
        Public Sub New()
            ' Passing this title to MenuScreenForm is all this class does beyond inheriting.
            MyBase.New("単位数マスタ登録")
        End Sub
    End Class
End Namespace

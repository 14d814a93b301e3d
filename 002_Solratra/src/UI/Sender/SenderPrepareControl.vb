Namespace UI.Sender
    ''' <summary>
    ''' 送付ﾌｧｲﾙ作成
    ''' </summary>
    Public Class SenderPrepareControl
        Inherits MenuScreenForm
        Public Sub New()
            ' The constructor only hands this title to MenuScreenForm; the class declares nothing
            ' else.
            MyBase.New("送付ﾌｧｲﾙ作成")
        End Sub
    End Class
End Namespace

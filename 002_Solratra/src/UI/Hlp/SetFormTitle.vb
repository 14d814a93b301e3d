Namespace UI.Hlp
    ''' <summary>
    ''' 画面のタイトル
    ''' </summary>
    Public Class SetFormTitle

        ''' <summary>画面名のタイトル</summary>
        Public Shared Function SetTitle(ByVal commInfo As CommonInfo) As String
            ' Returns the screen name unchanged, with nothing added to the title.
            Return commInfo.GamenName
        End Function

    End Class
End Namespace

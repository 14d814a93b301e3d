Namespace UI.Hlp
    ''' <summary>
    ''' 画面のタイトル
    ''' </summary>
    Public Class SetFormTitle

        ''' <summary>画面名のタイトル(参照モードは「(参照)」を付ける)</summary>
        Public Shared Function SetTitle(ByVal commInfo As CommonInfo) As String
            Return commInfo.GamenName & If(commInfo.IsReference, "(参照)", String.Empty)
        End Function

    End Class
End Namespace

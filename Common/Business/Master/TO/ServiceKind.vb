Namespace Business.Master.TO
    ''' <summary>
    ''' サービス種類
    ''' </summary>
    Public Class ServiceKind

        Private serviceKindCode As String
        Private serviceKindName As String

        Public Sub New(ByVal serviceKindCode As String, ByVal serviceKindName As String)
            Me.serviceKindCode = serviceKindCode
            Me.serviceKindName = serviceKindName
        End Sub

        Public Function GetServiceKindCode() As String
            Return serviceKindCode
        End Function

        Public Function GetServiceKindName() As String
            Return serviceKindName
        End Function

    End Class
End Namespace

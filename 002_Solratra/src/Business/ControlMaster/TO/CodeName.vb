Namespace Business.ControlMaster.TO
    ''' <summary>
    ''' コードと名称
    ''' </summary>
    Public Class CodeName

        ''' <summary>
        ''' Both fields are set only by the constructor and have no setters, so a CodeName does not
        ''' change after creation. CodeNameMaster fills them from the Code and Name columns.
        ''' </summary>
        Private code As String
        Private name As String

        Public Sub New(ByVal code As String, ByVal name As String)
            Me.code = code
            Me.name = name
        End Sub

        Public Function GetCode() As String
            Return code
        End Function

        Public Function GetName() As String
            Return name
        End Function

    End Class
End Namespace

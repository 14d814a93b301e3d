Namespace Business
    ''' <summary>業務処理の例外</summary>
    Public Class BusinessException
        Inherits Exception

        ''' <summary>
        ''' Use this for business-rule failures that have no underlying exception.
        ''' </summary>
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            ' Keeps the caught failure as InnerException beneath the business-level message.
            MyBase.New(message, innerException)
        End Sub
    End Class
End Namespace

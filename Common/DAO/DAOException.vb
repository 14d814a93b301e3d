Namespace DAO
    ''' <summary>データアクセスの例外</summary>
    Public Class DAOException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            ' Wraps a data-access failure while keeping the original exception as InnerException.
            MyBase.New(message, innerException)
        End Sub
    End Class

    ''' <summary>指定のキーのデータがない</summary>
    Public Class EntityNotFoundException
        Inherits DAOException

        Public Sub New(ByVal message As String)
            ' Passes Nothing as the inner exception because a missing row is found by the code,
            ' not caught from a failing call.
            MyBase.New(message, Nothing)
        End Sub
    End Class
End Namespace

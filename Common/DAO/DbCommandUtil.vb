Namespace DAO
    ''' <summary>
    ''' パラメータ付きのコマンドを作る(SQL の ? に値を順に当てる)
    ''' </summary>
    Public Class DbCommandUtil

        Public Shared Function CreateCommand(ByVal connection As IDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As IDbCommand
            Return CreateCommand(connection, Nothing, sql, values)
        End Function

        Public Shared Function CreateCommand(ByVal transaction As IDbTransaction, ByVal sql As String, ByVal ParamArray values() As Object) As IDbCommand
            Return CreateCommand(transaction.Connection, transaction, sql, values)
        End Function

        Private Shared Function CreateCommand(ByVal connection As IDbConnection, ByVal transaction As IDbTransaction, ByVal sql As String, ByVal values() As Object) As IDbCommand
            Dim command As IDbCommand = connection.CreateCommand()
            command.Transaction = transaction
            command.CommandText = sql
            For Each value As Object In values
                Dim parameter As IDbDataParameter = command.CreateParameter()
                parameter.Value = If(value, DBNull.Value)
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function

    End Class
End Namespace

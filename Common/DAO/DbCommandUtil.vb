Namespace DAO
    ''' <summary>
    ''' パラメータ付きのコマンドを作る(SQL の ? に値を順に当てる)
    ''' </summary>
    Public Class DbCommandUtil

        Public Shared Function CreateCommand(ByVal connection As IDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As IDbCommand
            ' No transaction is attached, so the command runs on its own.
            Return CreateCommand(connection, Nothing, sql, values)
        End Function

        Public Shared Function CreateCommand(ByVal transaction As IDbTransaction, ByVal sql As String, ByVal ParamArray values() As Object) As IDbCommand
            ' Uses the transaction's own connection, so the command and the transaction cannot
            ' refer to different connections.
            Return CreateCommand(transaction.Connection, transaction, sql, values)
        End Function

        Private Shared Function CreateCommand(ByVal connection As IDbConnection, ByVal transaction As IDbTransaction, ByVal sql As String, ByVal values() As Object) As IDbCommand
            Dim command As IDbCommand = connection.CreateCommand()
            command.Transaction = transaction
            command.CommandText = sql
            ' Parameters are unnamed and positional, so their order must match the ? marks.
            ' Example: "UPDATE t SET a = ? WHERE id = ?" with values "x" and 5 binds "x" first and
            ' 5 second. With no values the loop is skipped.
            For Each value As Object In values
                Dim parameter As IDbDataParameter = command.CreateParameter()
                ' Nothing becomes DBNull.Value so that a SQL NULL is sent.
                parameter.Value = If(value, DBNull.Value)
                command.Parameters.Add(parameter)
            Next
            ' The caller is responsible for executing and disposing the command.
            Return command
        End Function

        ''' <summary>接続を開いて実行する</summary>
        Public Shared Sub ExecuteNonQuery(ByVal sql As String, ByVal ParamArray values() As Object)
            ' Each call opens and closes its own connection, so separate calls do not share a
            ' transaction.
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                CreateCommand(conn, sql, values).ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>接続を開いて最初の値を返す(行がないか NULL なら Nothing)</summary>
        Public Shared Function ExecuteScalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Dim value As Object = CreateCommand(conn, sql, values).ExecuteScalar()
                ' ExecuteScalar returns Nothing when there are no rows and DBNull for a NULL
                ' column, and both become Nothing here. The value is read before Using closes the
                ' connection.
                Return If(IsDBNull(value), Nothing, value)
            End Using
        End Function

    End Class
End Namespace

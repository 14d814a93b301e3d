Imports DAO

Public Class CommonTest

    <Fact>
    Public Sub NewDatabaseGetsTheSchema()
        TestDatabase.CreateNew()
        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            Dim command As IDbCommand = DbCommandUtil.CreateCommand(connection, "SELECT COUNT(*) FROM Office WHERE OfficeKind = ?", "1")
            Assert.Equal(0L, command.ExecuteScalar())
        End Using
    End Sub

End Class

Imports DAO

Namespace Business.CarePlan
    ''' <summary>
    ''' ケアプラン(取込み分)
    ''' </summary>
    Public Class CarePlanManager

        ''' <summary>
        ''' Created once when the class is first used. The private constructor makes GetInstance the
        ''' only way to get an instance.
        ''' </summary>
        Private Shared singleton As New CarePlanManager()

        Public Shared Function GetInstance() As CarePlanManager
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>ケアプランのある対象年月(yyyyMM、新しい順)</summary>
        Public Function GetTargetMonths() As IList
            ' Collects yyyyMM strings into an ArrayList, which is empty when CarePlan has no rows.
            ' Sorting the text descending gives newest first because the fixed-width format orders
            ' like the month it names, e.g. "202404" comes before "202312". DISTINCT removes
            ' months that appear on several plans.
            Dim months As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT DISTINCT TargetMonth FROM CarePlan ORDER BY TargetMonth DESC").ExecuteReader()
                    While reader.Read()
                        months.Add(reader.GetString(0))
                    End While
                End Using
            End Using
            Return months
        End Function

    End Class
End Namespace

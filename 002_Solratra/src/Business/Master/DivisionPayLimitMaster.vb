Imports Business.Master.TO
Imports DAO

Namespace Business.Master
    ''' <summary>
    ''' 区分支給限度基準額マスタ
    ''' </summary>
    Public Class DivisionPayLimitMaster

        ''' <summary>
        ''' One shared instance; the private constructor blocks other instances.
        ''' </summary>
        Private Shared singleton As New DivisionPayLimitMaster()

        Public Shared Function GetInstance() As DivisionPayLimitMaster
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>開始年月が最も新しい区分支給限度基準額(DivisionPayLimit)の一覧</summary>
        Public Function GetRecentStartMonth() As IList
            ' The subquery takes the latest StartMonth over the whole table, so only rows of that
            ' one month are returned, ordered by division code. An empty table gives an empty
            ' list.
            Dim limits As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                ' MAX compares the stored text, which gives the latest month only when all values
                ' share one fixed-width format.
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn,
                        "SELECT StartMonth, DivisionCode, Amount FROM DivisionPayLimitMaster " &
                        "WHERE StartMonth = (SELECT MAX(StartMonth) FROM DivisionPayLimitMaster) ORDER BY DivisionCode").ExecuteReader()
                    While reader.Read()
                        ' Amount is read as a 32-bit integer; the columns are taken by position in
                        ' the SELECT order.
                        limits.Add(New DivisionPayLimit(reader.GetString(0), reader.GetString(1), reader.GetInt32(2)))
                    End While
                End Using
            End Using
            Return limits
        End Function

    End Class
End Namespace

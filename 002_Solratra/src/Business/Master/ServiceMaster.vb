Imports Business.Master.TO
Imports DAO

Namespace Business.Master
    ''' <summary>
    ''' サービスマスタ
    ''' </summary>
    Public Class ServiceMaster

        Private Shared singleton As New ServiceMaster()

        Public Shared Function GetInstance() As ServiceMaster
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>介護サービスの単位数マスタが1件以上あるか</summary>
        Public Function IsRegisteredServiceMaster() As Boolean
            ' Counts UnitMaster rows of Kind '1'. ServiceMasterController swaps exactly these rows
            ' between the regular, reserve and trial tables, so the count covers whichever set is
            ' active.
            Return CInt(DbCommandUtil.ExecuteScalar("SELECT COUNT(*) FROM UnitMaster WHERE Kind = '1'")) > 0
        End Function

        ''' <summary>サービス種類(Business.Master.TO.ServiceKind)の一覧。コード順</summary>
        Public Function GetServiceKinds() As IList
            Dim kinds As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn,
                        "SELECT ServiceKindCode, ServiceKindName, ServiceType, CanSetRate FROM ServiceKindMaster ORDER BY ServiceKindCode").ExecuteReader()
                    While reader.Read()
                        ' ServiceType is stored as an integer and cast to the enum. CanSetRate is
                        ' True only when the column holds exactly 1.
                        kinds.Add(New ServiceKind(reader.GetString(0), reader.GetString(1), CType(reader.GetInt32(2), ServiceType), reader.GetInt32(3) = 1))
                    End While
                End Using
            End Using
            Return kinds
        End Function

        ''' <summary>
        ''' 料率按分マスタ(AreaPriceMaster)から、地域区分で開始年月が最も新しいものを取得する
        ''' </summary>
        Public Function GetMaxAreaPriceMaster(ByVal areaTypes As String) As IList
            ' The same area code fills both placeholders, so the latest start month is chosen
            ' within that area, not across all areas. An area whose newest rows are older than
            ' another area's still gets its own newest rows.
            Return ReadAreaPriceMasters("WHERE DistrictTypeCode = ? AND StartMonth = (SELECT MAX(StartMonth) FROM AreaPriceMaster WHERE DistrictTypeCode = ?) " &
                                        "ORDER BY PayrollTypeKubun, PayrollTypeCode", areaTypes, areaTypes)
        End Function

        ''' <summary>
        ''' 料率按分マスタ(AreaPriceMaster)から、地域区分と給与体系区分(code: A042～A047)に一致し
        ''' 年月 startYM を期間に含むものを給与体系コード順に取得する
        ''' </summary>
        Public Function GetAllAreaPriceMaster(ByVal areaTypes As String, ByVal startYM As String, ByVal code As String) As IList
            ' startYM fills both bounds, so a row matches when StartMonth <= startYM <= EndMonth,
            ' inclusive, compared as text. The values must follow the ? order: area, code, then
            ' startYM twice.
            Return ReadAreaPriceMasters("WHERE DistrictTypeCode = ? AND PayrollTypeKubun = ? AND StartMonth <= ? AND EndMonth >= ? " &
                                        "ORDER BY PayrollTypeCode", areaTypes, code, startYM, startYM)
        End Function

        ''' <summary>
        ''' condition is appended directly after the fixed SELECT, so it must start with WHERE and
        ''' may end with ORDER BY. values fill its ? placeholders in order.
        ''' </summary>
        Private Function ReadAreaPriceMasters(ByVal condition As String, ByVal ParamArray values() As Object) As IList
            Dim masters As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn,
                        "SELECT PayrollTypeCode, PayrollTypeName, UnitPrice FROM AreaPriceMaster " & condition, values).ExecuteReader()
                    While reader.Read()
                        ' Code, name and unit price are read by position, matching the SELECT
                        ' list.
                        masters.Add(New AreaPriceMaster(reader.GetString(0), reader.GetString(1), reader.GetInt32(2)))
                    End While
                End Using
            End Using
            Return masters
        End Function

    End Class
End Namespace

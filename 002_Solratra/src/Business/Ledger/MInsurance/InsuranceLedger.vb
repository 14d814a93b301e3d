Imports Business.Ledger.MInsurance.TO
Imports Business.Master
Imports Business.Master.TO
Imports DAO
Imports Util.Logger
Imports Util.Resource

Namespace Business.Ledger.MInsurance
    ''' <summary>
    ''' 保険者台帳(保険者の期間ごとの情報、サービス種類ごとの給付制限額、総合事業の地域単価)
    ''' </summary>
    Public Class InsuranceLedger

        Private Shared singleton As New InsuranceLedger()

        ''' <summary>
        ''' Marks a period with no end month. ModifyInsurance tests for it, RemoveInsurance writes
        ''' it back, and Insurance uses the same value as its default endMonth.
        ''' </summary>
        Private Const OPEN_END As String = "999999"
        ''' <summary>
        ''' Seven limit columns in the order SetLimits and GetLimits use: support 1 to 2, then care
        ''' 1 to 5. Reordering any one of the three without the others puts amounts in the wrong
        ''' columns.
        ''' </summary>
        Private Const LIMIT_COLUMNS As String = "Support1Amount, Support2Amount, Care1Amount, Care2Amount, Care3Amount, Care4Amount, Care5Amount"

        ''' <summary>総合事業サービス(A1～AF)と、その給与体系区分</summary>
        Private Shared ReadOnly AreaServiceKinds(,) As String = {
            {"A1", "A042"}, {"A2", "A044"}, {"A3", "A044"}, {"A4", "A044"}, {"A5", "A043"}, {"A6", "A045"}, {"A7", "A045"}, {"A8", "A045"},
            {"A9", "A046"}, {"AA", "A046"}, {"AB", "A046"}, {"AC", "A046"}, {"AD", "A046"}, {"AE", "A046"}, {"AF", "A047"}}

        Public Shared Function GetInstance() As InsuranceLedger
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>保険者の一覧(保険者番号順、同じ番号の中は新しい期間から)。サービス情報は持たない</summary>
        Public Function GetInsurances() As IList
            ' Each row goes through ReadInsurance, so only the period columns and division limits
            ' are filled. The services and area-price lists stay empty, as the database
            ' constructor leaves them.
            Dim insurances As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT * FROM Insurance ORDER BY InsuranceNo, StartMonth DESC").ExecuteReader()
                    While reader.Read()
                        insurances.Add(ReadInsurance(reader))
                    End While
                End Using
            End Using
            Return insurances
        End Function

        ''' <summary>保険者の期間(サービス情報と地域単価を含む)。なければ Nothing</summary>
        Public Function GetInsurance(ByVal insuranceNo As String, ByVal startMonth As String) As Insurance
            ' Three reads share one connection: the period row, its stored service rows, then its
            ' area costs. A missing period returns Nothing before the service rows are queried.
            Dim insurance As Insurance = Nothing
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT * FROM Insurance WHERE InsuranceNo = ? AND StartMonth = ?", insuranceNo, startMonth).ExecuteReader()
                    If Not reader.Read() Then Return Nothing
                    insurance = ReadInsurance(reader)
                End Using
                ' サービス種類ごと(保存されていない種類は既定の情報)
                Dim stored As New Dictionary(Of String, Object())
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT ServiceKindCode, " & LIMIT_COLUMNS & ", BaseServiceExpenseRate FROM InsuranceService WHERE InsuranceNo = ? AND StartMonth = ?", insuranceNo, startMonth).ExecuteReader()
                    While reader.Read()
                        ' Dim values(8) gives nine elements, one for each selected column.
                        Dim values(8) As Object
                        reader.GetValues(values)
                        stored(CStr(values(0))) = values
                    End While
                End Using
                ' Iterating the master's service kinds rather than the stored rows puts every
                ' current kind in the result. Kinds with no stored row keep InsuranceService
                ' defaults: all limits 0 and rate 100. Stored rows for kinds absent from the
                ' master are left out.
                For Each kind As ServiceKind In ServiceMaster.GetInstance().GetServiceKinds()
                    Dim service As New InsuranceService(kind)
                    If stored.ContainsKey(kind.GetServiceKindCode()) Then
                        ' An offset of 1 skips the service kind code at index 0, so the seven
                        ' limits start at index 1.
                        SetLimits(service.GetInsuranceServiceKindPayLimitBase(), stored(kind.GetServiceKindCode()), 1)
                        service.SetBaseServiceExpenseRate(CShort(stored(kind.GetServiceKindCode())(8)))
                    End If
                    insurance.GetInsuranceServices().Add(service)
                Next
                ' Area costs are read with the same number and start month and no ORDER BY, so
                ' their order is whatever the database returns.
                insurance.SetInsuranceAreaPriceList(ReadDistrictCosts(conn, "WHERE InsuranceNo = ? AND StartMonth = ?", insuranceNo, startMonth))
            End Using
            Return insurance
        End Function

        ''' <summary>保険者の件数</summary>
        Public Function GetInsuranceCount() As Integer
            ' COUNT(*) counts period rows, so an insurer with several periods is counted once per
            ' period.
            Return CInt(DbCommandUtil.ExecuteScalar("SELECT COUNT(*) FROM Insurance"))
        End Function

        ''' <summary>保険者の地域単価(InsuranceDistrictCost。新しい期間から)</summary>
        Public Function GetInsuranceAreaPrice(ByVal insuranceNo As String) As IList
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                ' The list is fully read inside ReadDistrictCosts before the connection closes.
                ' Rows for every period of the insurer are ordered newest start month first, then
                ' by service kind code.
                Return ReadDistrictCosts(conn, "WHERE InsuranceNo = ? ORDER BY StartMonth DESC, ServiceKindCode", insuranceNo)
            End Using
        End Function

        ''' <summary>
        ''' 地域区分の地域単価の既定値: 総合事業サービス(A1～AF)ごとに、年月 startYM に有効な
        ''' 料率按分マスタのうち給与体系コードが最大のもの。地域区分がなければ空
        ''' </summary>
        Public Function GetMaxInsuranceAreaPrice(ByVal chiikiKubun As String, ByVal startYM As String) As IList
            Dim costs As New ArrayList()
            ' An empty or Nothing region returns an empty list without querying the master.
            If String.IsNullOrEmpty(chiikiKubun) Then Return costs
            ' Caches one result per payroll kubun, so the master is queried at most six times for
            ' the fifteen service kinds. For example, A3 and A4 reuse the A044 result found for
            ' A2.
            Dim maxCodes As New Dictionary(Of String, String)
            For i As Integer = 0 To AreaServiceKinds.GetLength(0) - 1
                Dim kubun As String = AreaServiceKinds(i, 1)
                If Not maxCodes.ContainsKey(kubun) Then
                    Dim masters As IList = ServiceMaster.GetInstance().GetAllAreaPriceMaster(chiikiKubun, startYM, kubun)
                    ' The last element is taken as the largest payroll type code, so this depends
                    ' on GetAllAreaPriceMaster returning ascending order. Nothing is cached for an
                    ' empty result, so that kubun is not queried again.
                    maxCodes(kubun) = If(masters.Count = 0, Nothing, CType(masters(masters.Count - 1), AreaPriceMaster).GetPayrollTypeCode())
                End If
                ' A kind whose kubun has no master entry gets no cost, so the list can hold fewer
                ' than fifteen entries.
                If maxCodes(kubun) IsNot Nothing Then
                    ' Only the kind and payroll code are set here. When saved, InsertInsurance
                    ' takes the insurer number and start month from the Insurance, not from the
                    ' cost.
                    Dim cost As New InsuranceDistrictCost()
                    cost.SetServiceKindCode(AreaServiceKinds(i, 0))
                    cost.SetPayrollTypeCode(maxCodes(kubun))
                    costs.Add(cost)
                End If
            Next
            Return costs
        End Function

        ''' <summary>保険者の期間を登録する</summary>
        Public Sub RegistInsurance(ByVal insurance As Insurance)
            ' The period, service and area-cost rows are inserted in one transaction. Any failing
            ' insert rolls all of them back through Execute.
            Execute(insurance, Sub(tx) InsertInsurance(tx, insurance))
        End Sub

        ''' <summary>
        ''' 保険者の期間を更新する。最新の期間の開始年月を後ろにしたときは、新しい期間として登録し、
        ''' これまでの期間(oldInsurance)を新しい開始年月の前月で閉じる。それ以外は置き換える
        ''' </summary>
        Public Sub ModifyInsurance(ByVal newInsurance As Insurance, ByVal oldInsurance As Insurance)
            ' The close-or-delete step and the insert run in one transaction, so the old and new
            ' periods change together or not at all.
            Execute(newInsurance, Sub(tx)
                                      ' Splits only when the old period is open-ended and the new
                                      ' start is later. Example: old 202304 to 999999 and new
                                      ' start 202404 closes the old period at 202403 and inserts
                                      ' the new one. Otherwise the old rows are deleted first,
                                      ' which also makes room when both periods have the same
                                      ' start month.
                                      If OPEN_END.Equals(oldInsurance.GetEndMonth()) AndAlso newInsurance.GetStartMonth().CompareTo(oldInsurance.GetStartMonth()) > 0 Then
                                          SetEndMonth(tx, oldInsurance, GetPreviousMonth(newInsurance.GetStartMonth()))
                                      Else
                                          DeleteInsurance(tx, oldInsurance)
                                      End If
                                      InsertInsurance(tx, newInsurance)
                                  End Sub)
        End Sub

        ''' <summary>
        ''' 保険者の期間を削除する。recentInsurance(次に最新となる期間。なければ Nothing)は終了年月を開く
        ''' </summary>
        Public Sub RemoveInsurance(ByVal insurance As Insurance, ByVal recentInsurance As Insurance)
            ' Deletes the period from all three tables, then sets recentInsurance's end month back
            ' to OPEN_END in Insurance and InsuranceDistrictCost. The caller decides which period
            ' becomes the latest.
            Execute(insurance, Sub(tx)
                                   DeleteInsurance(tx, insurance)
                                   If recentInsurance IsNot Nothing Then
                                       SetEndMonth(tx, recentInsurance, OPEN_END)
                                   End If
                               End Sub)
        End Sub

#Region "データベース"

        ''' <summary>書き込みを1トランザクションで行う。失敗したら戻してログを書き BusinessException</summary>
        Private Sub Execute(ByVal insurance As Insurance, ByVal work As Action(Of IDbTransaction))
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                ' Begun outside Try so Rollback in Catch always has a transaction. Any exception
                ' from work is logged with "insuranceNo startMonth" and rethrown as a
                ' BusinessException with message EKB001 and the original as inner exception.
                Dim tx As IDbTransaction = conn.BeginTransaction()
                Try
                    work(tx)
                    tx.Commit()
                Catch ex As Exception
                    tx.Rollback()
                    LogUtil.WriteLog(ex, insurance.GetInsuranceNo() & " " & insurance.GetStartMonth())
                    Throw New BusinessException(UIMessageResource.GetInstance().GetUIMessage("EKB001").GetMessage(), ex)
                End Try
            End Using
        End Sub

        Private Function ReadInsurance(ByVal reader As IDataReader) As Insurance
            ' Columns are read by name, so the column order of SELECT * does not matter.
            Dim insurance As New Insurance(CStr(reader("InsuranceNo")), CStr(reader("StartMonth")))
            insurance.SetEndMonth(CStr(reader("EndMonth")))
            insurance.SetInsuranceName(CStr(reader("InsuranceName")))
            insurance.SetInsuranceType(CStr(reader("InsuranceType")))
            insurance.SetDistrictTypeCode(CStr(reader("DistrictTypeCode")))
            ' This is the Insurance's own limits object, so setting its amounts fills the
            ' insurance in place.
            Dim limits As InsuranceDivisionPayLimitBase = insurance.GetInsuranceDivisionPayLimitBase()
            limits.SetNeedOfJigyoAmount(CInt(reader("JigyoAmount")))
            ' An offset of 0 is used because this array holds only the seven amounts, with no
            ' leading code.
            SetLimits(limits, New Object() {reader("Support1Amount"), reader("Support2Amount"), reader("Care1Amount"), reader("Care2Amount"),
                                            reader("Care3Amount"), reader("Care4Amount"), reader("Care5Amount")}, 0)
            Return insurance
        End Function

        ''' <summary>
        ''' Maps values(first) through values(first + 6) to support 1, support 2 and care 1 to 5. An
        ''' InsuranceDivisionPayLimitBase can be passed too because it inherits this type.
        ''' </summary>
        Private Shared Sub SetLimits(ByVal limits As InsuranceServiceKindPayLimitBase, ByVal values() As Object, ByVal first As Integer)
            limits.SetNeedOfSupport1Amount(CInt(values(first)))
            limits.SetNeedOfSupport2Amount(CInt(values(first + 1)))
            limits.SetNeedOfCare1Amount(CInt(values(first + 2)))
            limits.SetNeedOfCare2Amount(CInt(values(first + 3)))
            limits.SetNeedOfCare3Amount(CInt(values(first + 4)))
            limits.SetNeedOfCare4Amount(CInt(values(first + 5)))
            limits.SetNeedOfCare5Amount(CInt(values(first + 6)))
        End Sub

        ''' <summary>
        ''' Returns the seven amounts in LIMIT_COLUMNS order. The business-target amount is not
        ''' included, and InsertInsurance adds it separately.
        ''' </summary>
        Private Shared Function GetLimits(ByVal limits As InsuranceServiceKindPayLimitBase) As Object()
            Return New Object() {limits.GetNeedOfSupport1Amount(), limits.GetNeedOfSupport2Amount(), limits.GetNeedOfCare1Amount(), limits.GetNeedOfCare2Amount(),
                                 limits.GetNeedOfCare3Amount(), limits.GetNeedOfCare4Amount(), limits.GetNeedOfCare5Amount()}
        End Function

        ''' <summary>
        ''' condition is appended after FROM, and values bind to its ? marks in order. condition may
        ''' also carry an ORDER BY, as GetInsuranceAreaPrice passes.
        ''' </summary>
        Private Function ReadDistrictCosts(ByVal conn As IDbConnection, ByVal condition As String, ByVal ParamArray values() As Object) As IList
            Dim costs As New ArrayList()
            Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT InsuranceNo, StartMonth, EndMonth, ServiceKindCode, PayrollTypeCode FROM InsuranceDistrictCost " & condition, values).ExecuteReader()
                While reader.Read()
                    Dim cost As New InsuranceDistrictCost()
                    cost.SetInsuranceNo(reader.GetString(0))
                    cost.SetStartMonth(reader.GetString(1))
                    cost.SetEndMonth(reader.GetString(2))
                    cost.SetServiceKindCode(reader.GetString(3))
                    cost.SetPayrollTypeCode(reader.GetString(4))
                    costs.Add(cost)
                End While
            End Using
            Return costs
        End Function

        Private Sub InsertInsurance(ByVal tx As IDbTransaction, ByVal insurance As Insurance)
            ' Seven leading values plus the seven limits from GetLimits make fourteen, matching
            ' the fourteen placeholders.
            Dim values As New List(Of Object) From {insurance.GetInsuranceNo(), insurance.GetStartMonth(), insurance.GetEndMonth(), insurance.GetInsuranceName(),
                                                    insurance.GetInsuranceTypeCode(), insurance.GetDistrictTypeCode(), insurance.GetInsuranceDivisionPayLimitBase().GetNeedOfJigyoAmount()}
            values.AddRange(GetLimits(insurance.GetInsuranceDivisionPayLimitBase()))
            DbCommandUtil.CreateCommand(tx, "INSERT INTO Insurance (InsuranceNo, StartMonth, EndMonth, InsuranceName, InsuranceType, DistrictTypeCode, JigyoAmount, " &
                                        LIMIT_COLUMNS & ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", values.ToArray()).ExecuteNonQuery()
            For Each service As InsuranceService In insurance.GetInsuranceServices()
                ' Three key values, seven limits and the rate make eleven, matching the eleven
                ' placeholders of the service insert.
                values = New List(Of Object) From {insurance.GetInsuranceNo(), insurance.GetStartMonth(), service.GetServiceKindCode()}
                values.AddRange(GetLimits(service.GetInsuranceServiceKindPayLimitBase()))
                values.Add(service.GetBaseServiceExpenseRate())
                DbCommandUtil.CreateCommand(tx, "INSERT INTO InsuranceService (InsuranceNo, StartMonth, ServiceKindCode, " & LIMIT_COLUMNS &
                                            ", BaseServiceExpenseRate) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", values.ToArray()).ExecuteNonQuery()
            Next
            ' The area list can be Nothing through SetInsuranceAreaPriceList, in which case no
            ' area rows are written.
            If insurance.GetInsuranceAreaPriceList() IsNot Nothing Then
                For Each cost As InsuranceDistrictCost In insurance.GetInsuranceAreaPriceList()
                    ' The number and start month come from the Insurance, so costs copied from
                    ' another period take the new period's key. The end month comes from each
                    ' cost.
                    DbCommandUtil.CreateCommand(tx, "INSERT INTO InsuranceDistrictCost (InsuranceNo, StartMonth, EndMonth, ServiceKindCode, PayrollTypeCode) VALUES (?, ?, ?, ?, ?)",
                                                insurance.GetInsuranceNo(), insurance.GetStartMonth(), cost.GetEndMonth(), cost.GetServiceKindCode(), cost.GetPayrollTypeCode()).ExecuteNonQuery()
                Next
            End If
        End Sub

        Private Sub DeleteInsurance(ByVal tx As IDbTransaction, ByVal insurance As Insurance)
            ' Deletes by number and start month from all three tables. A key with no rows deletes
            ' nothing and raises no error.
            For Each table As String In New String() {"Insurance", "InsuranceService", "InsuranceDistrictCost"}
                DbCommandUtil.CreateCommand(tx, "DELETE FROM " & table & " WHERE InsuranceNo = ? AND StartMonth = ?", insurance.GetInsuranceNo(), insurance.GetStartMonth()).ExecuteNonQuery()
            Next
        End Sub

        Private Sub SetEndMonth(ByVal tx As IDbTransaction, ByVal insurance As Insurance, ByVal endMonth As String)
            ' Updates Insurance and InsuranceDistrictCost only. InsuranceService rows are written
            ' here with no EndMonth column.
            For Each table As String In New String() {"Insurance", "InsuranceDistrictCost"}
                DbCommandUtil.CreateCommand(tx, "UPDATE " & table & " SET EndMonth = ? WHERE InsuranceNo = ? AND StartMonth = ?", endMonth, insurance.GetInsuranceNo(), insurance.GetStartMonth()).ExecuteNonQuery()
            Next
        End Sub

        ''' <summary>前月(yyyyMM)</summary>
        Private Shared Function GetPreviousMonth(ByVal yyyymm As String) As String
            Return Util.DateUtil.ToDominicalMonth(New Date(CInt(yyyymm.Substring(0, 4)), CInt(yyyymm.Substring(4, 2)), 1).AddMonths(-1))
        End Function

#End Region

    End Class
End Namespace

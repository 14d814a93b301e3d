' Passes insurance-ledger screen requests on to business singletons obtained through GetInstance.
' InsuranceLedger handles reading, registering, updating and deleting ledger entries and their
' unit prices. UserLedger supplies the counts used by the deletion check. ServiceMaster,
' CodeNameMaster and DivisionPayLimitMaster answer the master lookups. The controller keeps no
' state of its own, so calls can come in any order. RemoveInsurance does not call
' CanRemoveInsurance itself, so a caller that needs the reference check must run it before
' deleting.
Imports Business.Ledger.MUser
Imports Business.Ledger.MInsurance.TO
Imports Business.Ledger.MInsurance
Imports Business.Master
Imports Business.ControlMaster
Namespace Controller.Ledger
    ''' <summary>
    ''' 保険台帳データを操作するコントローラクラス
    ''' </summary>
    ''' <remarks>保険台帳に対するビジネスロジック</remarks>
    Public Class InsuranceLedgerController
        ''' <summary>
        ''' 保険台帳一覧を取得する
        ''' </summary>
        ''' <returns>保険台帳一覧</returns>
        Function GetInsurances() As System.Collections.IList
            ' Hands back the business layer's list as is, with no filtering or sorting here.
            Return InsuranceLedger.GetInstance.GetInsurances()
        End Function
        ''' <summary>
        ''' 保険台帳と更新可能保険台帳を取得する
        ''' </summary>
        ''' <param name="insuranceNo">引数保険番号</param>
        ''' <param name="startMonth">引数開始年月</param>
        ''' <returns>保険台帳と更新可能保険台帳一覧</returns>
        Function GetInsurance(ByVal insuranceNo As String, ByVal startMonth As String) As Business.Ledger.MInsurance.TO.Insurance
            Return InsuranceLedger.GetInstance.GetInsurance(insuranceNo, startMonth)
        End Function
        ''' <summary>
        ''' 保険台帳を削除するか確認する
        ''' </summary>
        ''' <param name="insuranceNo">保険No</param>
        ''' <returns>チェックOK:True,NG:False</returns>
        Function CanRemoveInsurance(ByVal insuranceNo As String) As Boolean
            ' Counts how often the insurance number is referenced in three places in the user
            ' ledger: users, user addresses and social-welfare reductions.
            Dim userCount As Integer = UserLedger.GetInstance.GetUserCount(insuranceNo)
            Dim userAdressCount As Integer = UserLedger.GetInstance.GetUserAdressCount(insuranceNo)
            Dim userhoushuSCount As Integer = UserLedger.GetInstance.GetUserSocialWelfareReductionsCount(insuranceNo)
            ' And here does not short-circuit, but all three counts are already fetched above
            ' anyway. Removal is allowed only when every count is zero or below. For example,
            ' counts of 0, 0 and 1 give False.
            If userCount <= 0 And userAdressCount <= 0 And userhoushuSCount <= 0 Then
                Return True
            End If
            Return False
        End Function
        ''' <summary>
        ''' 保険台帳を削除する
        ''' </summary>
        ''' <remarks>選択データを論理削除する</remarks>
        Sub RemoveInsurance(ByVal insurance As Business.Ledger.MInsurance.TO.Insurance, ByVal kousinInsurance As Business.Ledger.MInsurance.TO.Insurance)
            ' Both records are passed through unchanged, and no reference check is made at this
            ' point.
            InsuranceLedger.GetInstance.RemoveInsurance(insurance, kousinInsurance)
        End Sub
        ''' <summary>
        ''' 保険台帳を登録する
        ''' </summary>
        ''' <remarks>保険台帳と保険単価情報を登録する</remarks>
        Sub RegistInsurance(ByVal insurance As Business.Ledger.MInsurance.TO.Insurance)
            ' The insurance object carries both the ledger entry and its unit-price details into
            ' the business layer in one call.
            InsuranceLedger.GetInstance.RegistInsurance(insurance)
        End Sub
        ''' <summary>
        ''' 保険台帳を更新する
        ''' </summary>
        ''' <remarks>保険台帳と保険単価情報を更新する</remarks>
        Sub ModifyInsurance(ByVal insurance As Business.Ledger.MInsurance.TO.Insurance, ByVal oldInsurance As Business.Ledger.MInsurance.TO.Insurance)
            ' Passes the edited record together with its state before editing, so the business
            ' layer receives both versions in one call.
            InsuranceLedger.GetInstance.ModifyInsurance(insurance, oldInsurance)
        End Sub
        ''' <summary>
        ''' 料率按分マスタを取得する
        ''' </summary>
        ''' <param name="areaTypes">地域区分</param>
        ''' <returns>料率按分マスタ一覧</returns>
        ''' <remarks>
        ''' 料率按分マスタから、地域区分で開始年月を降順にソートしたときの一番最初のレコードのみ取得
        ''' </remarks>
        Function GetMaxAreaPriceMaster(ByVal areaTypes As String) As System.Collections.IList
            Return ServiceMaster.GetInstance.GetMaxAreaPriceMaster(areaTypes)
        End Function
        ''' <summary>
        ''' 料率按分マスタを取得する
        ''' </summary>
        ''' <param name="areaTypes">地域区分</param>
        ''' <param name="startYM">開始年月</param>
        ''' <param name="code">コード</param>
        ''' <returns>料率按分マスタ一覧</returns>
        ''' <remarks>
        ''' 料率按分マスタから、地域区分と開始年月に一致するデータを取得
        ''' コードをキーに昇順にソート
        ''' </remarks>
        Function GetAllAreaPriceMaster(ByVal areaTypes As String, ByVal startYM As String, ByVal code As String) As System.Collections.IList
            Return ServiceMaster.GetInstance.GetAllAreaPriceMaster(areaTypes, startYM, code)
        End Function
        ''' <summary>
        ''' 給与体系区分名を取得する
        ''' </summary>
        ''' <param name="payrollTypeKubun">給与体系区分</param>
        ''' <returns>指定された給与体系区分に対する給与体系区分名一覧</returns>
        Function GetPayrollTypeKubunNames(ByVal payrollTypeKubun As String) As System.Collections.IList
            ' Starts as an empty list so that a code matching no case returns an empty list rather
            ' than Nothing. For example, "A099" yields zero items.
            Dim kubunNames As Collections.ArrayList = New Collections.ArrayList()
            ' Only the six codes A042 to A047 are mapped, each to its own CodeNameMaster method. A
            ' matched case replaces the default list with whatever that method returns.
            Select Case payrollTypeKubun
                Case "A042"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA042
                Case "A043"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA043
                Case "A044"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA044
                Case "A045"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA045
                Case "A046"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA046
                Case "A047"
                    kubunNames = CodeNameMaster.GetInstance.GetPayrollTypeKubunNamesA047
            End Select

            Return kubunNames
        End Function
        ''' <summary>
        ''' 保険単価を取得する
        ''' </summary>
        ''' <param name="insuranceNo">保険番号</param>
        ''' <returns>保険単価一覧</returns>
        Function GetInsuranceAreaPrice(ByVal insuranceNo As String) As System.Collections.IList
            ' Looks the unit prices up by insurance number alone, with no start month.
            Return InsuranceLedger.GetInstance.GetInsuranceAreaPrice(insuranceNo)
        End Function
        ''' <summary>
        ''' 系列による連番最大の保険単価を取得する
        ''' </summary>
        ''' <param name="chiikiKubun">地域区分</param>
        ''' <param name="startYM">開始年月</param>
        ''' <returns>保険単価一覧</returns>
        Function GetMaxInsuranceAreaPrice(ByVal chiikiKubun As String, ByVal startYM As String) As System.Collections.IList
            ' Unlike GetInsuranceAreaPrice, this lookup is keyed by area type and start month
            ' rather than by insurance number.
            Return InsuranceLedger.GetInstance.GetMaxInsuranceAreaPrice(chiikiKubun, startYM)
        End Function
        ''' <summary>
        ''' 開始年月の最大値を取得する
        ''' </summary>
        ''' <returns>開始年月の最大値</returns>
        Function GetRecentStartMonth() As System.Collections.IList
            ' Takes the start month from the division pay-limit master, not from the insurance
            ' ledger.
            Return DivisionPayLimitMaster.GetInstance.GetRecentStartMonth()
        End Function

    End Class
End Namespace

' Supplies the code lists the insurance ledger screen shows. Each method returns a CodeNameMaster
' singleton list unchanged, and the class holds no state.
Namespace Controller.Ledger
    ''' <summary>
    ''' 保険台帳を表示するデータを操作するコントローラクラス
    ''' </summary>
    Public Class InsuranceLedgerDataController
        ''' <summary>
        ''' 保険区分一覧を取得する
        ''' </summary>
        ''' <returns>保険区分一覧</returns>
        Function GetInsuranceTypes() As System.Collections.IList
            ' The list comes straight from the code-name master, so adding insurance types needs
            ' no change here.
            Return Business.ControlMaster.CodeNameMaster.GetInstance.GetInsuranceTypes()
        End Function

        ''' <summary>
        ''' 地域系列区分一覧を取得する
        ''' </summary>
        ''' <returns>地域系列区分一覧</returns>
        Function GetChiikiKubuns() As System.Collections.IList
            Return Business.ControlMaster.CodeNameMaster.GetInstance.GetChiikiKubun()
        End Function


    End Class
End Namespace

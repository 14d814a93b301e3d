' Answers yes/no questions for the menu about registered data. Each method asks a business-layer
' ledger singleton for a count and returns True only when that count is above zero. The class
' holds no state, so its methods can be called in any order.
Imports UI.Menu
Imports Business.Ledger
Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Business.Ledger.MInsurance
Imports Business.Master
Imports Business.Maintenance
Imports Business.Ledger.MUser
Imports Business.ControlMaster
Namespace Global.Controller.Menu
	Public Class LedgerMenuController

        Public Sub New()
        End Sub

        ''' <summary>
        ''' サービス事業所の有無をチェックする処理です
        ''' </summary>
        ''' <returns>サービス事業所が1件でも存在する場合はtrue</returns>
        Public Function IsRegistOffice() As Boolean

            Dim count As Integer


            count = OfficeLedger.GetInstance.GetOfficeCount()
            ' Only a positive count means registered. A count of 0, or any negative count, falls
            ' through to False.
            If count > 0 Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' 保険者の有無をチェックする処理です
        ''' </summary>
        ''' <returns>保険者が1件でも存在する場合はtrue</returns>
        Public Function IsRegistInsurance() As Boolean

            Dim count As Integer

            count = InsuranceLedger.GetInstance.GetInsuranceCount()

            If count > 0 Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' 計画書に作成対象がいるかどうを返却する
        ''' </summary>
        ''' <returns>作成対象がいる場合はtrue</returns>
        Public Function HasOfficeServiceSyoguksn() As Boolean
            Dim count As Integer
            ' This applies the same count test as the office and insurer checks, here to the
            ' plan-target count from the office ledger.
            count = OfficeLedger.GetInstance.GetOfficeServiceSyoguksnCount()


            If count > 0 Then
                Return True
            End If
            Return False
        End Function

    End Class
End Namespace

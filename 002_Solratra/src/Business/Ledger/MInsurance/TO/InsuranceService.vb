Imports Business.Master.TO

Namespace Business.Ledger.MInsurance.TO
    ''' <summary>
    ''' 保険者のサービス種類ごとの情報(種類支給限度額と基準該当サービス費比率)
    ''' </summary>
    Public Class InsuranceService

        ''' <summary>
        ''' Supplies the code and name. It must not be Nothing, since GetServiceKindCode and
        ''' GetServiceKindName dereference it.
        ''' </summary>
        Private serviceKind As ServiceKind
        ''' <summary>
        ''' All seven limits start at 0, which this type treats as no limit.
        ''' </summary>
        Private payLimitBase As New InsuranceServiceKindPayLimitBase()
        ''' <summary>
        ''' Defaults to 100 (%). GetInsurance overwrites it only for kinds with a stored row.
        ''' </summary>
        Private baseServiceExpenseRate As Short = 100

        Public Sub New(ByVal serviceKind As ServiceKind)
            Me.serviceKind = serviceKind
        End Sub

        Public Function GetServiceKind() As ServiceKind
            Return serviceKind
        End Function
        Public Function GetServiceKindCode() As String
            Return serviceKind.GetServiceKindCode()
        End Function
        Public Function GetServiceKindName() As String
            Return serviceKind.GetServiceKindName()
        End Function
        Public Function GetInsuranceServiceKindPayLimitBase() As InsuranceServiceKindPayLimitBase
            Return payLimitBase
        End Function
        ''' <summary>基準該当サービス費比率(%)</summary>
        Public Function GetBaseServiceExpenseRate() As Short
            Return baseServiceExpenseRate
        End Function
        Public Sub SetBaseServiceExpenseRate(ByVal value As Short)
            baseServiceExpenseRate = value
        End Sub

    End Class

    ''' <summary>
    ''' サービス種類ごとの給付制限額(要支援1～2、要介護1～5。0 は制限なし)
    ''' </summary>
    Public Class InsuranceServiceKindPayLimitBase
        ''' <summary>
        ''' amounts(6) gives seven elements, index 0 to 6: support 1, support 2, then care 1 to 5.
        ''' Protected lets InsuranceDivisionPayLimitBase share the same storage.
        ''' </summary>
        Protected amounts(6) As Integer

        Public Function GetNeedOfSupport1Amount() As Integer
            Return amounts(0)
        End Function
        Public Sub SetNeedOfSupport1Amount(ByVal value As Integer)
            amounts(0) = value
        End Sub
        Public Function GetNeedOfSupport2Amount() As Integer
            Return amounts(1)
        End Function
        Public Sub SetNeedOfSupport2Amount(ByVal value As Integer)
            amounts(1) = value
        End Sub
        Public Function GetNeedOfCare1Amount() As Integer
            Return amounts(2)
        End Function
        Public Sub SetNeedOfCare1Amount(ByVal value As Integer)
            amounts(2) = value
        End Sub
        Public Function GetNeedOfCare2Amount() As Integer
            Return amounts(3)
        End Function
        Public Sub SetNeedOfCare2Amount(ByVal value As Integer)
            amounts(3) = value
        End Sub
        Public Function GetNeedOfCare3Amount() As Integer
            Return amounts(4)
        End Function
        Public Sub SetNeedOfCare3Amount(ByVal value As Integer)
            amounts(4) = value
        End Sub
        Public Function GetNeedOfCare4Amount() As Integer
            Return amounts(5)
        End Function
        Public Sub SetNeedOfCare4Amount(ByVal value As Integer)
            amounts(5) = value
        End Sub
        Public Function GetNeedOfCare5Amount() As Integer
            Return amounts(6)
        End Function
        Public Sub SetNeedOfCare5Amount(ByVal value As Integer)
            amounts(6) = value
        End Sub
    End Class

    ''' <summary>
    ''' 保険者の区分支給限度基準額(事業対象者と要支援1～2、要介護1～5)
    ''' </summary>
    Public Class InsuranceDivisionPayLimitBase
        Inherits InsuranceServiceKindPayLimitBase
        ''' <summary>
        ''' Kept outside the array, so the seven-amount SetLimits and GetLimits never touch it.
        ''' InsertInsurance writes it separately to JigyoAmount.
        ''' </summary>
        Private jigyoAmount As Integer

        Public Function GetNeedOfJigyoAmount() As Integer
            Return jigyoAmount
        End Function
        Public Sub SetNeedOfJigyoAmount(ByVal value As Integer)
            jigyoAmount = value
        End Sub
    End Class

    ''' <summary>
    ''' 区分支給限度基準額の表(区分コード 06 事業対象者、12/13 要支援1/2、21～25 要介護1～5)
    ''' </summary>
    Public Class InsurancePayLimitMap
        ''' <summary>
        ''' Keyed by division code. If the input list repeats a code, the later entry overwrites the
        ''' earlier one.
        ''' </summary>
        Private limits As New Dictionary(Of String, Integer)

        ''' <param name="divisionPayLimits">Business.Master.TO.DivisionPayLimit の一覧</param>
        Public Sub New(ByVal divisionPayLimits As IList)
            ' For Each casts each element to DivisionPayLimit, so any other element type throws
            ' here.
            For Each limit As DivisionPayLimit In divisionPayLimits
                limits(limit.GetDivisionCode()) = limit.GetAmount()
            Next
        End Sub

        Public Function GetDivisionPayLimit(ByVal divisionCode As String) As Integer
            ' TryGetValue sets amount to 0 when the code is absent. Insurance's constructor stores
            ' that 0 as the default limit.
            Dim amount As Integer = 0
            limits.TryGetValue(divisionCode, amount)
            Return amount
        End Function
    End Class
End Namespace

Imports Business.Master
Imports Business.Master.TO

Namespace Business.Ledger.MInsurance.TO
    ''' <summary>
    ''' 保険者(保険者番号と開始年月の期間ごと)
    ''' </summary>
    Public Class Insurance

        Private insuranceNo As String = String.Empty
        Private startMonth As String = String.Empty
        ''' <summary>
        ''' Equals InsuranceLedger's OPEN_END, so a new period starts open-ended.
        ''' </summary>
        Private endMonth As String = "999999"
        Private insuranceName As String = String.Empty
        Private insuranceType As String = "1"
        Private districtTypeCode As String = String.Empty
        Private divisionPayLimitBase As New InsuranceDivisionPayLimitBase()
        ''' <summary>
        ''' Both lists start empty. Only the public constructor fills insuranceServices, so periods
        ''' read through the database constructor get theirs from InsuranceLedger.
        ''' </summary>
        Private insuranceServices As IList = New ArrayList()
        Private insuranceAreaPriceList As IList = New ArrayList()

        ''' <summary>新しい保険者: 区分支給限度基準額の既定値と、サービス種類ごとのサービス情報を持つ</summary>
        Public Sub New()
            ' Division limits come from the master rows of the most recent start month. A division
            ' code missing there yields 0. Each current service kind then gets one
            ' InsuranceService with default values.
            Dim map As InsurancePayLimitMap = GetInsurancePayLimitMap()
            divisionPayLimitBase.SetNeedOfJigyoAmount(map.GetDivisionPayLimit("06"))
            divisionPayLimitBase.SetNeedOfSupport1Amount(map.GetDivisionPayLimit("12"))
            divisionPayLimitBase.SetNeedOfSupport2Amount(map.GetDivisionPayLimit("13"))
            divisionPayLimitBase.SetNeedOfCare1Amount(map.GetDivisionPayLimit("21"))
            divisionPayLimitBase.SetNeedOfCare2Amount(map.GetDivisionPayLimit("22"))
            divisionPayLimitBase.SetNeedOfCare3Amount(map.GetDivisionPayLimit("23"))
            divisionPayLimitBase.SetNeedOfCare4Amount(map.GetDivisionPayLimit("24"))
            divisionPayLimitBase.SetNeedOfCare5Amount(map.GetDivisionPayLimit("25"))
            For Each kind As ServiceKind In ServiceMaster.GetInstance().GetServiceKinds()
                insuranceServices.Add(New InsuranceService(kind))
            Next
        End Sub

        ''' <summary>データベースから読むとき(既定値を持たない)</summary>
        Friend Sub New(ByVal insuranceNo As String, ByVal startMonth As String)
            ' Leaves every limit at 0 and both lists empty, because ReadInsurance and GetInsurance
            ' fill them from the database. Friend keeps this constructor inside the same assembly.
            Me.insuranceNo = insuranceNo
            Me.startMonth = startMonth
        End Sub

        Public Function GetInsuranceNo() As String
            Return insuranceNo
        End Function
        Public Sub SetInsuranceNo(ByVal value As String)
            insuranceNo = value
        End Sub
        Public Function GetStartMonth() As String
            Return startMonth
        End Function
        Public Sub SetStartMonth(ByVal value As String)
            startMonth = value
        End Sub
        Public Function GetEndMonth() As String
            Return endMonth
        End Function
        Public Sub SetEndMonth(ByVal value As String)
            endMonth = value
        End Sub
        Public Function GetInsuranceName() As String
            Return insuranceName
        End Function
        Public Sub SetInsuranceName(ByVal value As String)
            insuranceName = value
        End Sub
        ''' <summary>保険者区分(1:証記載保険者 2:市町村助成費の請求先のみ)</summary>
        Public Function GetInsuranceTypeCode() As String
            Return insuranceType
        End Function
        Public Sub SetInsuranceType(ByVal value As String)
            insuranceType = value
        End Sub
        Public Function GetDistrictTypeCode() As String
            Return districtTypeCode
        End Function
        Public Sub SetDistrictTypeCode(ByVal value As String)
            ' Nothing is stored as an empty string, so GetDistrictTypeCode never returns Nothing.
            districtTypeCode = If(value, String.Empty)
        End Sub
        Public Function GetInsuranceDivisionPayLimitBase() As InsuranceDivisionPayLimitBase
            Return divisionPayLimitBase
        End Function
        ''' <summary>サービス情報(InsuranceService。サービス種類コード順)</summary>
        Public Function GetInsuranceServices() As IList
            Return insuranceServices
        End Function
        ''' <summary>
        ''' A linear search comparing codes with =. Returns the first match, or Nothing when no
        ''' service has that code.
        ''' </summary>
        Public Function GetInsuranceService(ByVal serviceKindCode As String) As InsuranceService
            For Each service As InsuranceService In insuranceServices
                If service.GetServiceKindCode() = serviceKindCode Then
                    Return service
                End If
            Next
            Return Nothing
        End Function
        ''' <summary>総合事業サービスの地域単価(InsuranceDistrictCost)</summary>
        Public Function GetInsuranceAreaPriceList() As IList
            Return insuranceAreaPriceList
        End Function
        ''' <summary>
        ''' May be set to Nothing, and InsertInsurance checks for that before writing area rows.
        ''' </summary>
        Public Sub SetInsuranceAreaPriceList(ByVal value As IList)
            insuranceAreaPriceList = value
        End Sub

        ''' <summary>最新の区分支給限度基準額(区分コード → 額)</summary>
        Public Shared Function GetInsurancePayLimitMap() As InsurancePayLimitMap
            ' Builds a new map on each call from the master rows of the most recent start month.
            Return New InsurancePayLimitMap(DivisionPayLimitMaster.GetInstance().GetRecentStartMonth())
        End Function

        ''' <summary>
        ''' 保険者番号(6桁)の検証番号を確かめる。上5桁に 6,5,4,3,2 を掛けた和を11で割った余りを
        ''' 11 から引いた値の下1桁が6桁目。合わなければ InvalidInsuranceNoException
        ''' </summary>
        Public Shared Sub ValidateInsuranceNo(ByVal insuranceNo As String)
            ' Nothing is checked first because Regex.IsMatch throws on a Nothing input. The
            ' pattern requires exactly six ASCII digits.
            If insuranceNo Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(insuranceNo, "^[0-9]{6}$") Then
                Throw New InvalidInsuranceNoException(insuranceNo)
            End If
            Dim sum As Integer = 0
            ' Weights the first five digits 6, 5, 4, 3 and 2 in order.
            For i As Integer = 0 To 4
                sum += CInt(insuranceNo.Substring(i, 1)) * (6 - i)
            Next
            ' Mod binds tighter than minus. Example "123455": 1·6+2·5+3·4+4·3+5·2 = 50, 50 Mod 11
            ' = 6, 11 − 6 = 5, 5 Mod 10 = 5, which matches the last digit. A remainder of 0 gives
            ' 11 Mod 10 = 1.
            If (11 - sum Mod 11) Mod 10 <> CInt(insuranceNo.Substring(5, 1)) Then
                Throw New InvalidInsuranceNoException(insuranceNo)
            End If
        End Sub

    End Class

    ''' <summary>保険者番号の誤り</summary>
    Public Class InvalidInsuranceNoException
        Inherits Exception
        Public Sub New(ByVal insuranceNo As String)
            ' The rejected value is included in the message, and Nothing concatenates as an empty
            ' string.
            MyBase.New("保険者番号が正しくありません: " & insuranceNo)
        End Sub
    End Class
End Namespace

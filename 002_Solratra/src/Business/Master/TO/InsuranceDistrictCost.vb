Namespace Business.Master.TO
    ''' <summary>
    ''' 保険者の総合事業サービス(A1～AF)ごとの給与体系(地域単価)
    ''' </summary>
    Public Class InsuranceDistrictCost

        ''' <summary>
        ''' Every field starts non-null, so a getter returns Nothing only after its setter was given
        ''' Nothing.
        ''' </summary>
        Private insuranceNo As String = String.Empty
        Private startMonth As String = String.Empty
        ''' <summary>
        ''' Defaults to "999999", which sorts after any other six-digit month string.
        ''' </summary>
        Private endMonth As String = "999999"
        Private serviceKindCode As String = String.Empty
        Private payrollTypeCode As String = String.Empty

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
        Public Function GetServiceKindCode() As String
            Return serviceKindCode
        End Function
        Public Sub SetServiceKindCode(ByVal value As String)
            serviceKindCode = value
        End Sub
        Public Function GetPayrollTypeCode() As String
            Return payrollTypeCode
        End Function
        Public Sub SetPayrollTypeCode(ByVal value As String)
            ' Nothing is turned into an empty string here, unlike the other setters, which store
            ' the value as given. This getter therefore never returns Nothing.
            payrollTypeCode = If(value, String.Empty)
        End Sub

    End Class
End Namespace

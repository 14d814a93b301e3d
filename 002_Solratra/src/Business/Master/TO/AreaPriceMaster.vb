Namespace Business.Master.TO
    ''' <summary>
    ''' 料率按分マスタ(地域区分と給与体系ごとの1単位の単価)
    ''' </summary>
    Public Class AreaPriceMaster

        Private districtTypeCode As String
        Private startMonth As String
        Private payrollTypeKubun As String
        Private payrollTypeCode As String
        Private payrollTypeName As String
        Private unitPrice As Integer

        Public Sub New(ByVal districtTypeCode As String, ByVal startMonth As String, ByVal payrollTypeKubun As String, _
                       ByVal payrollTypeCode As String, ByVal payrollTypeName As String, ByVal unitPrice As Integer)
            Me.districtTypeCode = districtTypeCode
            Me.startMonth = startMonth
            Me.payrollTypeKubun = payrollTypeKubun
            Me.payrollTypeCode = payrollTypeCode
            Me.payrollTypeName = payrollTypeName
            Me.unitPrice = unitPrice
        End Sub

        Public Function GetDistrictTypeCode() As String
            Return districtTypeCode
        End Function
        Public Function GetStartMonth() As String
            Return startMonth
        End Function
        ''' <summary>給与体系区分(A042～A047)</summary>
        Public Function GetPayrollTypeKubun() As String
            Return payrollTypeKubun
        End Function
        Public Function GetPayrollTypeCode() As String
            Return payrollTypeCode
        End Function
        Public Function GetPayrollTypeName() As String
            Return payrollTypeName
        End Function
        ''' <summary>1単位の単価(100分の1円)</summary>
        Public Function GetUnitPrice() As Integer
            Return unitPrice
        End Function

    End Class
End Namespace

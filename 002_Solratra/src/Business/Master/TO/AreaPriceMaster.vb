Namespace Business.Master.TO
    ''' <summary>
    ''' 料率按分マスタ(地域区分と給与体系ごとの1単位の単価)
    ''' </summary>
    Public Class AreaPriceMaster

        Private payrollTypeCode As String
        Private payrollTypeName As String
        ''' <summary>
        ''' As read from the UnitPrice column; e.g. 1082 means 10.82 yen.
        ''' </summary>
        Private unitPrice As Integer

        ''' <summary>
        ''' Set once from a row read by ServiceMaster; there are no setters, so the object does not
        ''' change afterwards.
        ''' </summary>
        Public Sub New(ByVal payrollTypeCode As String, ByVal payrollTypeName As String, ByVal unitPrice As Integer)
            Me.payrollTypeCode = payrollTypeCode
            Me.payrollTypeName = payrollTypeName
            Me.unitPrice = unitPrice
        End Sub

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

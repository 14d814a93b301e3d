Namespace Business.Master.TO
    ''' <summary>
    ''' 区分支給限度基準額(開始年月と区分コードごと)
    ''' </summary>
    Public Class DivisionPayLimit

        ''' <summary>
        ''' Text as read from the table. Within one GetRecentStartMonth result, every object holds
        ''' the same value.
        ''' </summary>
        Private startMonth As String
        Private divisionCode As String
        ''' <summary>
        ''' Integer read from the Amount column; no unit is applied here.
        ''' </summary>
        Private amount As Integer

        ''' <summary>
        ''' Set once from a database row; with no setters, the object never changes.
        ''' </summary>
        Public Sub New(ByVal startMonth As String, ByVal divisionCode As String, ByVal amount As Integer)
            Me.startMonth = startMonth
            Me.divisionCode = divisionCode
            Me.amount = amount
        End Sub

        Public Function GetStartMonth() As String
            Return startMonth
        End Function
        Public Function GetDivisionCode() As String
            Return divisionCode
        End Function
        Public Function GetAmount() As Integer
            Return amount
        End Function

    End Class
End Namespace

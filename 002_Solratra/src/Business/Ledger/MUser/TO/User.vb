Namespace Business.Ledger.MUser.TO
    ''' <summary>
    ''' 利用者(ログイン事業所の利用者番号、氏名、保険者番号)
    ''' </summary>
    Public Class User

        ''' <summary>
        ''' Has no setter, so it stays fixed after construction. UserLedger uses it with the login
        ''' office number as the row key when updating or deleting.
        ''' </summary>
        Private userNo As String
        Private userName As String
        Private insuranceNo As String

        ''' <summary>
        ''' Stores the three values as given, with no checks on null or empty strings.
        ''' </summary>
        Public Sub New(ByVal userNo As String, ByVal userName As String, ByVal insuranceNo As String)
            Me.userNo = userNo
            Me.userName = userName
            Me.insuranceNo = insuranceNo
        End Sub

        Public Function GetUserNo() As String
            Return userNo
        End Function

        Public Function GetUserName() As String
            Return userName
        End Function

        ''' <summary>
        ''' Only the name and insurer number can change after construction; those are the two
        ''' columns UserLedger.ModifyUser writes.
        ''' </summary>
        Public Sub SetUserName(ByVal userName As String)
            Me.userName = userName
        End Sub

        Public Function GetInsuranceNo() As String
            Return insuranceNo
        End Function

        Public Sub SetInsuranceNo(ByVal insuranceNo As String)
            Me.insuranceNo = insuranceNo
        End Sub

    End Class
End Namespace

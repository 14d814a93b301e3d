Imports Business.Ledger.MOffice
Imports DAO

Namespace Business.Ledger.MUser
    ''' <summary>
    ''' 利用者台帳
    ''' </summary>
    Public Class UserLedger

        ''' <summary>
        ''' One shared instance, created when the class is first used. The private constructor keeps
        ''' other code from making more.
        ''' </summary>
        Private Shared singleton As New UserLedger()

        Public Shared Function GetInstance() As UserLedger
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Fills the ? placeholders from values in order and converts the scalar with CInt. A
        ''' COUNT(*) query returns one row, so the result is 0 or more.
        ''' </summary>
        Private Function Count(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return CInt(DbCommandUtil.ExecuteScalar(sql, values))
        End Function

        ''' <summary>ログイン事業所の利用者数(ログインしていなければ 0)</summary>
        Public Function GetUserCount() As Integer
            Dim office As Business.Ledger.MOffice.TO.Office = OfficeLedger.GetInstance().GetLoginOffice()
            ' Without a login office there is no office number to filter on, so the count is 0 and
            ' no query runs.
            If office Is Nothing Then Return 0
            Return Count("SELECT COUNT(*) FROM Users WHERE OfficeNo = ?", office.GetOfficeNo())
        End Function

        ''' <summary>保険者番号を保険者とする利用者数</summary>
        Public Function GetUserCount(ByVal insuranceNo As String) As Integer
            ' Unlike the parameterless overload, this counts users of every office, not only the
            ' login office.
            Return Count("SELECT COUNT(*) FROM Users WHERE InsuranceNo = ?", insuranceNo)
        End Function

        ''' <summary>保険者番号を住所地の保険者とする利用者数</summary>
        Public Function GetUserAdressCount(ByVal insuranceNo As String) As Integer
            Return Count("SELECT COUNT(*) FROM Users WHERE AddressInsuranceNo = ?", insuranceNo)
        End Function

        ''' <summary>保険者番号を社会福祉法人軽減の請求先とする利用者数</summary>
        Public Function GetUserSocialWelfareReductionsCount(ByVal insuranceNo As String) As Integer
            Return Count("SELECT COUNT(*) FROM Users WHERE ReductionInsuranceNo = ?", insuranceNo)
        End Function

#Region "利用者台帳画面(一覧・追加・更新・削除。ログイン事業所の利用者)"

        ''' <summary>
        ''' Gives the login office number, or an empty string when no office is logged in. The list,
        ''' insert, update and delete below all use it as the OfficeNo value, so without a login
        ''' they filter on or write an empty OfficeNo.
        ''' </summary>
        Private Function GetLoginOfficeNo() As String
            Dim office As Business.Ledger.MOffice.TO.Office = OfficeLedger.GetInstance().GetLoginOffice()
            If office Is Nothing Then Return String.Empty
            Return office.GetOfficeNo()
        End Function

        ''' <summary>ログイン事業所の利用者の一覧(利用者番号順)</summary>
        Public Function GetUsers() As IList
            Dim users As New ArrayList()
            ' The Using blocks dispose the reader and the connection even if reading throws
            ' partway. The exception then propagates, so no partial list is returned.
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, _
                    "SELECT UserNo, UserName, InsuranceNo FROM Users WHERE OfficeNo = ? ORDER BY UserNo", GetLoginOfficeNo()).ExecuteReader()
                    While reader.Read()
                        ' Columns are read by position in the SELECT order (UserNo, UserName,
                        ' InsuranceNo). Changing the SELECT list means changing these indexes too.
                        users.Add(New Business.Ledger.MUser.TO.User(reader.GetString(0), reader.GetString(1), reader.GetString(2)))
                    End While
                End Using
            End Using
            Return users
        End Function

        ''' <summary>
        ''' The office number comes from the current login, not from the user object, so the row
        ''' belongs to whichever office is logged in when this runs.
        ''' </summary>
        Public Sub RegistUser(ByVal user As Business.Ledger.MUser.TO.User)
            DbCommandUtil.ExecuteNonQuery("INSERT INTO Users (OfficeNo, UserNo, UserName, InsuranceNo) VALUES (?, ?, ?, ?)", _
                GetLoginOfficeNo(), user.GetUserNo(), user.GetUserName(), user.GetInsuranceNo())
        End Sub

        ''' <summary>
        ''' Only the name and insurer number are written. The row is found by login office and user
        ''' number, so if no row matches, nothing is updated.
        ''' </summary>
        Public Sub ModifyUser(ByVal user As Business.Ledger.MUser.TO.User)
            DbCommandUtil.ExecuteNonQuery("UPDATE Users SET UserName = ?, InsuranceNo = ? WHERE OfficeNo = ? AND UserNo = ?", _
                user.GetUserName(), user.GetInsuranceNo(), GetLoginOfficeNo(), user.GetUserNo())
        End Sub

        Public Sub RemoveUser(ByVal user As Business.Ledger.MUser.TO.User)
            ' Only the user number is used from user; its name and insurer number play no part in
            ' choosing the row.
            DbCommandUtil.ExecuteNonQuery("DELETE FROM Users WHERE OfficeNo = ? AND UserNo = ?", GetLoginOfficeNo(), user.GetUserNo())
        End Sub

#End Region

    End Class
End Namespace

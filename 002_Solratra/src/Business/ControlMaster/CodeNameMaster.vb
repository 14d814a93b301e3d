Imports Business.ControlMaster.TO
Imports DAO

Namespace Business.ControlMaster
    ''' <summary>
    ''' コード名称マスタ(区分ごとのコードと名称の一覧)
    ''' </summary>
    Public Class CodeNameMaster

        ''' <summary>
        ''' The one shared instance handed out by GetInstance. The private constructor prevents any
        ''' other instance.
        ''' </summary>
        Private Shared singleton As New CodeNameMaster()

        Public Shared Function GetInstance() As CodeNameMaster
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>区分のコード名称(CodeName)をコード順に取得する</summary>
        Private Function GetCodeNames(ByVal kubun As String) As ArrayList
            ' Opens its own connection on each call and reads every row before the Using blocks
            ' close it, so the returned list stays usable afterwards. The kubun is bound as a
            ' parameter, and an unknown kubun gives an empty list. Rows are ordered by Code as
            ' text, so "10" sorts before "2".
            Dim codeNames As New ArrayList()
            Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                Using reader As IDataReader = DbCommandUtil.CreateCommand(conn, "SELECT Code, Name FROM CodeName WHERE Kubun = ? ORDER BY Code", kubun).ExecuteReader()
                    While reader.Read()
                        codeNames.Add(New CodeName(reader.GetString(0), reader.GetString(1)))
                    End While
                End Using
            End Using
            Return codeNames
        End Function

        ''' <summary>地域区分</summary>
        Public Function GetChiikiKubun() As IList
            ' The object returned is the ArrayList of CodeName items built by GetCodeNames, typed
            ' here only as IList.
            Return GetCodeNames("ChiikiKubun")
        End Function

        ''' <summary>保険者区分</summary>
        Public Function GetInsuranceTypes() As IList
            ' Same lookup as GetChiikiKubun with kubun "InsuranceType". Each element is a CodeName
            ' with the code and its display name.
            Return GetCodeNames("InsuranceType")
        End Function

        ''' <summary>メニュー表示方法(1 従来表示 ～ 5 審査表示)</summary>
        Public Function GetMenuHyoujiItems() As IList
            ' Same lookup with kubun "MenuHyouji". The range of codes comes from whatever rows the
            ' CodeName table holds for that kubun.
            Return GetCodeNames("MenuHyouji")
        End Function

        ''' <summary>給与体系区分名(訪問型サービス(みなし))</summary>
        Public Function GetPayrollTypeKubunNamesA042() As ArrayList
            ' The A042 to A047 getters return ArrayList rather than IList, each for its own kubun.
            ' The same codes appear in InsuranceLedger's AreaServiceKinds as payroll-type kubun.
            Return GetCodeNames("A042")
        End Function
        ''' <summary>給与体系区分名(通所型サービス(みなし))</summary>
        Public Function GetPayrollTypeKubunNamesA043() As ArrayList
            Return GetCodeNames("A043")
        End Function
        ''' <summary>給与体系区分名(訪問型サービス)</summary>
        Public Function GetPayrollTypeKubunNamesA044() As ArrayList
            Return GetCodeNames("A044")
        End Function
        ''' <summary>給与体系区分名(通所型サービス)</summary>
        Public Function GetPayrollTypeKubunNamesA045() As ArrayList
            Return GetCodeNames("A045")
        End Function
        ''' <summary>給与体系区分名(生活支援サービス)</summary>
        Public Function GetPayrollTypeKubunNamesA046() As ArrayList
            Return GetCodeNames("A046")
        End Function
        ''' <summary>給与体系区分名(介護予防ケアマネジメント)</summary>
        Public Function GetPayrollTypeKubunNamesA047() As ArrayList
            Return GetCodeNames("A047")
        End Function

    End Class
End Namespace

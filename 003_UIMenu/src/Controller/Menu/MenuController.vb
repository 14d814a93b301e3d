Imports UI.Menu
Imports Business.Converter
Imports Business.ControlMaster
Imports Business.Ledger
Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Business.Maintenance
Imports Business.Maintenance.TO
Imports Business.Master
Imports Business.CarePlan

Namespace Global.Controller.Menu
	''' <summary>
	''' Stateless pass-through: every member fetches a business singleton through GetInstance on
	''' each call, so instances can be created per use without sharing anything.
	''' </summary>
	Public Class MenuController
		''' <summary>
		''' MDB変換を実行する
		''' </summary>
		''' <returns>変換結果</returns>
		Public Function ConvertMDB() As ConvertResult
			' The result object comes from ConvertManager unchanged; this layer does not inspect
			' it.
			Return ConvertManager.GetInstance().ConvertMDB()
		End Function

		''' <summary>
		''' MDB最適化を実行する
		''' </summary>
		Public Sub OptimizeMDB()
			MaintenanceManager.GetInstance().OptimizeMDB()
		End Sub

		''' <summary>
		''' MDB更新可否を返却する
		''' </summary>
		''' <returns>更新可否</returns>
		Public Function CanUpdateMDB() As Boolean
			' Only reports whether an update is possible; UpdateMDB here does not call it, so the
			' caller decides whether to check first.
			Return MaintenanceManager.GetInstance().CanUpdateMDB()
		End Function

		''' <summary>
		''' MDB更新を実行する
		''' </summary>
		Public Sub UpdateMDB()
			MaintenanceManager.GetInstance().UpdateMDB()
		End Sub

		''' <summary>
		''' MDB更新結果を返却する
		''' </summary>
		''' <returns>更新結果</returns>
		Public Function GetMDBUpdateResult() As MDBUpdateResult
			Return MaintenanceManager.GetInstance().GetMDBUpdateResult()
		End Function

		''' <summary>
		'''　ログイン可能な事業所を返却する
		''' </summary>
		''' <returns>ログイン可能な事業所のリスト</returns>
		Public Function GetCanLoginOffices() As IList
			' Login choices are limited to what OfficeLedger returns as own offices, not every
			' registered office.
			Return OfficeLedger.GetInstance().GetOwnOffices()
		End Function

		''' <summary>
		''' ログイン中の事業所を返却する
		''' </summary>
		''' <returns>ログイン中の事業所</returns>
		Public Function GetCurrentLoginOffice() As Office
			Return OfficeLedger.GetInstance().GetLoginOffice()
		End Function

		''' <summary>
		''' ログイン事業所を設定する
		''' </summary>
		'''<param name="officeNo">事業所番号</param>
		Public Sub SetLoginOffice(ByVal officeNo As String)
			Business.Ledger.MOffice.OfficeLedger.GetInstance().SetLoginOffice(officeNo)
		End Sub

		Public Function GetUserCount() As Integer
			Return Business.Ledger.MUser.UserLedger.GetInstance().GetUserCount()
		End Function

		''' <summary>
		''' サービスマスタが登録済みかを返却する
		''' </summary>
		''' <returns>登録済みの場合true</returns>
		Public Function IsRegisteredServiceMaster() As Boolean
			Return Business.Master.ServiceMaster.GetInstance().IsRegisteredServiceMaster()
		End Function

		''' <summary>
		''' ケアプランが登録済みかを返却する
		''' </summary>
		''' <returns>登録済みの場合true</returns>
		Public Function IsLoadedCarePlan() As Boolean
			' Registered here means at least one target month exists; an empty month list gives
			' False.
			Return CarePlanManager.GetInstance().GetTargetMonths().Count > 0
		End Function

        ''' <summary>
        ''' サイトへの許容接続期間をチェックする　その1
        ''' </summary>
        ''' <returns>int</returns>
        Public Function DoTimeLimitCheck() As Integer
            ' The meaning of the returned integer is set by MaintenanceManager; no mapping is
            ' added here.
            Return MaintenanceManager.GetInstance.DoTimeLimitCheck()
        End Function

        ''' <summary>
        ''' サイトへの許容接続期間をチェックする　その2
        ''' </summary>
        Public Sub DoTimeLimitCheck2()
            MaintenanceManager.GetInstance.DoTimeLimitCheck2()
        End Sub

        ''' <summary>
        ''' Get TsdYMD
        ''' </summary>
        ''' <returns>String</returns>
        Public Function GetTsdYmd() As String
            Return MaintenanceManager.GetInstance.GetTsdYmd()
        End Function

        ''' <summary>
        ''' Get ManageTsdYMD
        ''' </summary>
        ''' <returns>String</returns>
        Public Function GetManageTsdYmd() As String
            Return MaintenanceManager.GetInstance.GetManageTsdYmd()
        End Function

        ''' <summary>
        ''' is mdb exists
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsMdbFileExist() As Boolean
            Return MaintenanceManager.GetInstance.IsMdbFileExist()
        End Function

        ''' <summary>
        ''' Get LimitOfficeLedgerUse
        ''' </summary>
        ''' <returns>String</returns>
        Public Function GetLimitOfficeLedgerUse() As String
            ' Limit values are strings both ways; the Update methods below take the same string
            ' form back.
            Return MaintenanceManager.GetInstance.GetLimitOfficeLedgerUse
        End Function

        ''' <summary>
        ''' Get LimitMasterUse
        ''' </summary>
        ''' <returns>String</returns>
        Public Function GetLimitMasterUse() As String
            Return MaintenanceManager.GetInstance.GetLimitMasterUse
        End Function

        ''' <summary>
        ''' Get LimitInsuranceLedgerUse
        ''' </summary>
        ''' <returns>String</returns>
        Public Function GetLimitInsuranceLedgerUse() As String
            Return MaintenanceManager.GetInstance.GetLimitInsuranceLedgerUse
        End Function

        ''' <summary>
        ''' Update InsuranceLedger Use
        ''' </summary>
        Public Sub UpdatetInsuranceLedgerUse(ByVal limit As String)
            MaintenanceManager.GetInstance.UpdateInsuranceLedgerUse(limit)
        End Sub

        ''' <summary>
        ''' Update OfficeLedger Use
        ''' </summary>
        Public Sub UpdatetOfficeLedgerUse(ByVal limit As String)
            MaintenanceManager.GetInstance.UpdateOfficeLedgerUse(limit)
        End Sub

        ''' <summary>
        ''' Update Master Use
        ''' </summary>
        Public Sub UpdateMasterUse(ByVal limit As String)
            MaintenanceManager.GetInstance.UpdateMasterUse(limit)
        End Sub

        ''' <summary>
        ''' Update OfficeLedger Use And Master Use
        ''' </summary>
        Public Sub UpdateOfficeLedgerUseAndMasterUse(ByVal limit As String)
            ' One call updates both the office ledger and master use limits, rather than two
            ' separate update calls.
            MaintenanceManager.GetInstance.UpdateOfficeLedgerUseAndMasterUse(limit)
        End Sub

        ''' <summary>
        ''' AutoBakup
        ''' </summary>
        Public Sub AutoBackup()
            MaintenanceManager.GetInstance.AutoBackup()
        End Sub

        '''	<summary>
        ''' メニュー表示項目を取得する
        '''	</summary>
        Public Function GetMenuHyoujiItems() As IList
            Return CodeNameMaster.GetInstance().GetMenuHyoujiItems()
        End Function

        '''	<summary>
        ''' メニュー表示項目数を更新する
        '''	</summary>
        Public Sub UpdateOfficeMenuHyouji(ByVal office As Office)
            ' Updates one office only; UpdateAllOfficeMenuHyouji covers all offices and is also
            ' run at startup once the support limit has passed.
            OfficeLedger.GetInstance().UpdateOfficeMenuHyouji(office)
        End Sub

        '''	<summary>
        ''' メニュー表示項目数を一括更新する(「登録」ボタン)
        '''	</summary>
        Public Sub UpdateAllOfficeMenuHyouji()
            OfficeLedger.GetInstance().UpdateAllOfficeMenuHyouji()
        End Sub

        ''' <summary>
        ''' SessionのLoginOfficeとDBの情報を更新するためのメソッド
        ''' </summary>
        ''' <param name="office">事業所</param>
        Public Sub ModifyOffice(ByVal office As Office)
            ' Per its summary this refreshes both the session login office and the database, so
            ' pass the office that should become current.
            OfficeLedger.GetInstance().ModifyOffice(office)
        End Sub

    End Class
End Namespace

/*
 * Provides a single shared business-layer entry point for reading and writing offices, together
 * with their services and care managers. Each public call takes its own connection from
 * ConnectionFactory, hands the work to the DAO from OfficeLedgerDAOFactory, and closes the
 * connection in finally. Writes run inside a transaction that is committed on success and rolled
 * back on failure. A DAOException is rethrown without logging; any other exception is logged and
 * wrapped in a BusinessException carrying the EKB001 message. GetOffice fills a shared cache keyed
 * by office number, ModifyOffice and RemoveOffice keep that cache in step, and the month-filtered
 * service lookups read through GetOffice.
 */
using System;
using Business.Ledger.MOffice.DAO;
using Business.Ledger.MOffice.TO;
using DAO;
using Util.Info;
using Util.Logger;
using Util.Resource;

namespace Business.Ledger.MOffice
{
	public class OfficeLedger
	{
		/// <summary>
		/// Set through SetLoginOffice, which leaves it null when no office number is given or the
		/// office kind is not "1" or "2". ModifyOffice replaces it when the modified office has the
		/// same office number.
		/// </summary>
		private Office loginOffice;

		/// <summary>
		/// Maps an office number string to a fully assembled Office, with its services and care
		/// managers already attached. Entries are added only by GetOffice, replaced only by
		/// ModifyOffice when already present, and removed by RemoveOffice. Callers receive clones
		/// of the entries, never the entries themselves.
		/// </summary>
		private System.Collections.SortedList cachedOffices;

		/// <summary>
		/// Created eagerly when the type initializes. The private constructor keeps this the only
		/// instance, so the cache and the login office are shared by every caller.
		/// </summary>
		private static OfficeLedger singleton = new OfficeLedger();

		public static OfficeLedger GetInstance()
		{
			return singleton;
		}

		private OfficeLedger()
		{
			cachedOffices = new System.Collections.SortedList();
		}

		/// <summary>
		/// Returns the DAO's list unchanged and does not use or fill the cache.
		/// </summary>
		public System.Collections.IList GetOffices()
		{
			// The connection is opened before the try block. If opening fails, that exception
			// escapes unwrapped and the finally block does not run.
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.Collections.IList myOfficeList =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().FindAllOffices(
						ref myConnection);
				return myOfficeList;
			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// On a cache hit this makes no database call at all. On a miss it runs three queries on
		/// one connection, attaches the services and care managers, caches the assembled office,
		/// and returns a clone. Because of the clone, changes a caller makes to the result do not
		/// reach the cache.
		/// </summary>
		public Office GetOffice(System.String officeNo)
		{

			// SortedList rejects a null key, so a null officeNo throws ArgumentNullException here,
			// outside the try block and without being wrapped.
			if (cachedOffices.Contains(officeNo)) {
				return (Office) ((Office) cachedOffices[officeNo]).Clone();
			}

			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				IOfficeLedgerDAO myDAO = OfficeLedgerDAOFactory.GetOfficeLedgerDAO();
				Office myOffice = myDAO.FindByPrimaryKey(ref myConnection, officeNo);

				System.Collections.IList myOfficeServices = myDAO.FindOfficeServices(
					ref myConnection, officeNo);

				System.Collections.IList myCareManagers = myDAO.FindCareManagers(ref myConnection,
					officeNo);

				foreach (OfficeService myOfficeService in myOfficeServices) {
					myOffice.AddOfficeService(myOfficeService, Office.buttonModule.OFFICE_NEW);
				}

				foreach (CareManager myCareManager in myCareManagers) {
					myOffice.AddCareManager(myCareManager);
				}

				// The office is cached only after all services and care managers are attached, so
				// a failure partway through leaves nothing cached.
				cachedOffices.Add(officeNo, myOffice);

				return (Office) myOffice.Clone();
	
			} 
			catch (EntityNotFoundException myException) {
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));	
			} 
			catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// Copies the DAO result into a new list sized to match. Each element is cast to Office, so
		/// any element that is not an Office throws and is wrapped as EKB001.
		/// </summary>
		public System.Collections.IList GetOwnOffices()
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.Collections.IList myOfficeList =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().FindOwnOffices(
						ref myConnection);

				System.Collections.IList resultList = new System.Collections.ArrayList(myOfficeList.Count);

				foreach (Office myOffice in myOfficeList) {
					resultList.Add( myOffice);
				}

				return resultList;

			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		public Office GetLoginOffice()
		{
			return this.loginOffice;
		}

		/// <summary>
		/// A BusinessException, such as an unknown office number, leaves loginOffice at its
		/// previous value and clears the stored last login number instead. A DAOException from
		/// GetOffice is not caught here and reaches the caller.
		/// </summary>
		public void SetLoginOffice(System.String officeNo)
		{
			if (officeNo == null || officeNo.Equals(System.String.Empty)) {
				loginOffice = null;
				return;
			}
			try {

				Office office = GetOffice(officeNo);

				// 事業所種別が「1:自社」または「2:職業紹介」の場合のみログイン事業所として利用可能
				if (office.GetOfficeKind().Equals("1")
					|| office.GetOfficeKind().Equals("2")) {
					loginOffice = office;
				} else {
					loginOffice = null;
				}
			} catch (BusinessException b_ex) {
				// 次回起動時に適切なログイン事業所がみつからず困らないよう、最後に利用した事業所No.をクリアしておく
				ApplicationInfo.GetInstance().SetLastLoginNo("");
			}

		}

		/// <summary>
		/// Inserts in one transaction. The cache is not touched, so the first GetOffice call for
		/// this office loads it from the database.
		/// </summary>
		public void RegistOffice(Office office)
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			System.Data.IDbTransaction myTransaction = null;
			try {
				myTransaction = myConnection.BeginTransaction();

				OfficeLedgerDAOFactory.GetOfficeLedgerDAO().InsertOffice(ref myTransaction,
					office);


				myTransaction.Commit();

			} catch (DAOException myDAOException) {
				myTransaction.Rollback();

				throw myDAOException;

			} catch (System.Exception myException) {
				myTransaction.Rollback();

				LogUtil.WriteLog(myException, office);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// The cache and loginOffice are updated only after Commit, so a failed update leaves both
		/// as they were. loginOffice receives the passed object itself, while the cache receives a
		/// clone of it.
		/// </summary>
		public void ModifyOffice(Office office)
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			System.Data.IDbTransaction myTransaction = null;
			try {
				myTransaction = myConnection.BeginTransaction();

				OfficeLedgerDAOFactory.GetOfficeLedgerDAO().UpdateOffice(ref myTransaction,
					office);

				myTransaction.Commit();

				// ログイン事業所を更新した場合、保持しているログイン事業所も置き換える
				if (loginOffice != null
					&& loginOffice.GetOfficeNo().Equals(office.GetOfficeNo())) {
					loginOffice = office;
				}

				// Only an office that is already cached is refreshed. An office that is not cached
				// stays uncached and is loaded fresh on its next GetOffice call.
				if (HasCahedOffice(office)) {
					cachedOffices[office.GetOfficeNo()] = office.Clone();
				}

			} catch (DAOException myDAOException) {
				myTransaction.Rollback();

				throw myDAOException;

			} catch (System.Exception myException) {
				myTransaction.Rollback();

				LogUtil.WriteLog(myException, office);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		public void RemoveOffice(Office office)
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			System.Data.IDbTransaction myTransaction = null;
			try {
				myTransaction = myConnection.BeginTransaction();

				OfficeLedgerDAOFactory.GetOfficeLedgerDAO().DeleteOffice(ref myTransaction,
					office);

				// The cache entry is removed before Commit. If the commit then fails, the office
				// is simply reloaded from the database on its next GetOffice call. loginOffice is
				// not cleared, even if it is the removed office.
				if (HasCahedOffice(office)) {
					cachedOffices.Remove(office.GetOfficeNo());
				}
				myTransaction.Commit();

			} catch (DAOException myDAOException) {
				myTransaction.Rollback();

				throw myDAOException;

			} catch (System.Exception myException) {
				myTransaction.Rollback();

				LogUtil.WriteLog(myException, office);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// Returns the DAO's count unchanged. Failures follow the same rethrow-or-wrap rule as the
		/// other methods.
		/// </summary>
		public System.Int32 GetOfficeCount()
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.Int32 myOfficeCount =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().GetOfficeCount(ref myConnection);

				return myOfficeCount;

			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}


		/// <summary>
		/// Returns the first service valid in yyyymm whose service kind code equals
		/// serviceKindCode, or null if none matches. It goes through GetOffice, so it may query the
		/// database and throws a BusinessException for an unknown office.
		/// </summary>
		public OfficeService GetOfficeService(
			System.String officeNo, System.String serviceKindCode, System.String yyyymm)
		{
			System.Collections.IList  services = GetOfficeServices(officeNo, yyyymm);
			foreach (OfficeService officeService in services) {
				if (officeService.GetServiceKind().GetServiceKindCode().Equals(
					serviceKindCode)) {
					return officeService;
				}
			}
			return null;
		}

		public System.Collections.IList  GetOfficeServices(
			System.String officeNo, System.String yyyymm)
		{
			System.Collections.IList  result = new System.Collections.ArrayList();

			// Reads the service list from the clone that GetOffice returns.
			System.Collections.IList  services = GetOffice(officeNo).GetOfficeServices();
			foreach (OfficeService officeService in services) {
				// 指定年月がサービス年月の期間内かを調べる
				System.String start = officeService.GetStartMonth();
				System.String end = officeService.GetEndMonth();
				// Compares the month strings as text, with both ends inclusive. This gives the
				// correct month order only when all values have the same fixed yyyymm width. A
				// service whose start or end month equals yyyymm is included.
				if (start.CompareTo(yyyymm) <= 0 && end.CompareTo(yyyymm) >= 0) {
					result.Add(officeService);
				}
			}
			return result;
		}

		/// <summary>
		/// Checks the cache by office number only, so a different Office object with the same
		/// number counts as cached.
		/// </summary>
		private System.Boolean HasCahedOffice(Office office)
		{
			return cachedOffices.Contains(office.GetOfficeNo());
		}

		/// <summary>
		/// Passes the DAO's count straight through, with the usual rethrow-or-wrap handling of
		/// failures.
		/// </summary>
		public System.Int32 GetOfficeServiceSyoguksnCount()
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.Int32 myOfficeServiceCount =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().GetOfficeServiceSyoguksnCount(ref myConnection);

				return myOfficeServiceCount;

			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// Hands the given service to the DAO and returns its list unchanged.
		/// </summary>
		public System.Collections.IList  GetOfficeServicestyle(OfficeService officeService)
		{
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.Collections.IList  myOfficeServiceList =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().GetOfficeServicestyle(
						ref myConnection, officeService);

				return myOfficeServiceList;

			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// 事業所メニュー非表示利用者数更新処理
		/// </summary>
		public void UpdateOfficeMenuHyouji(Office office)
		{
			// Runs in its own transaction. Neither the cache nor loginOffice is refreshed, so
			// cached copies can show the values from before the update.
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			System.Data.IDbTransaction myTransaction = null;
			try {
				myTransaction = myConnection.BeginTransaction();

				OfficeLedgerDAOFactory.GetOfficeLedgerDAO().UpdateOfficeMenuHyouji(ref myTransaction,
					office);

				myTransaction.Commit();

			} catch (DAOException myDAOException) {
				myTransaction.Rollback();

				throw myDAOException;

			} catch (System.Exception myException) {
				myTransaction.Rollback();

				LogUtil.WriteLog(myException, office);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}
		/// <summary>
		/// 事業所メニュー非表示利用者数更新処理(全事業所更新)
		/// </summary>
		public void UpdateAllOfficeMenuHyouji()
		{
			// Updates every office in a single transaction, so a failure rolls back all of them
			// together. The cache is left untouched.
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			System.Data.IDbTransaction myTransaction = null;
			try {
				myTransaction = myConnection.BeginTransaction();

				OfficeLedgerDAOFactory.GetOfficeLedgerDAO().UpdateAllOfficeMenuHyouji(ref myTransaction);

				myTransaction.Commit();

			} catch (DAOException myDAOException) {
				myTransaction.Rollback();

				throw myDAOException;

			} catch (System.Exception myException) {
				myTransaction.Rollback();

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}

		/// <summary>
		/// 解除届理由コード後の終了年月を取得する
		/// </summary>
		/// <param name="code">解除届理由コード</param>
		public System.String GetTkyEndYm(
			System.String code)
		{
			// Returns the DAO's string as is, including a null result, with the usual
			// rethrow-or-wrap handling of failures.
			System.Data.IDbConnection myConnection = ConnectionFactory.GetOpenConnection();
			try {
				System.String kaijoReasonCode =
					OfficeLedgerDAOFactory.GetOfficeLedgerDAO().FindTkyEndYm(
						ref myConnection, code);

				return kaijoReasonCode;

			} catch (DAOException myDAOException) {

				throw myDAOException;

			} catch (System.Exception myException) {

				LogUtil.WriteLog(myException);
				throw (new BusinessException(UIMessageResource.GetInstance().GetUIMessage(
					"EKB001").GetMessage(), myException));

			} finally {
				if (myConnection != null) {
					myConnection.Close();
				}
			}
		}


	}
}

/*
 * Reads and writes offices and their detail rows with parameterized commands from DbCommandUtil,
 * whose placeholders are filled in argument order. Reads run on a connection and writes on a
 * transaction. Insert, update and delete each touch the Office row and its OfficeService and
 * CareManager rows in one sequence, so the caller commits or rolls back the whole. Every command
 * is disposed after one use through ReadOffices, Execute or Scalar. Details are rewritten rather
 * than merged: an update deletes them and inserts them again.
 */
using System;
using System.Collections;
using System.Data;
using Business.Ledger.MOffice.TO;
using Business.Master.TO;
using DAO;

namespace Business.Ledger.MOffice.DAO
{
	/// <summary>
	/// 事業所台帳のデータアクセス(Office, OfficeService, CareManager, OfficeServiceStyle, KaijoReason 表)
	/// </summary>
	public class OfficeLedgerDAO : IOfficeLedgerDAO
	{
		/// <summary>
		/// ReadOffices reads these columns by index, so adding or moving a column means changing
		/// both places.
		/// </summary>
		private const string SELECT_OFFICE =
			"SELECT OfficeNo, OfficeName, OfficeKind, MenuShowType, SocialWelfareReduction FROM Office ";

		public IList FindAllOffices(ref IDbConnection connection)
		{
			return ReadOffices(DbCommandUtil.CreateCommand(connection, SELECT_OFFICE + "ORDER BY OfficeNo"));
		}

		public Office FindByPrimaryKey(ref IDbConnection connection, string officeNo)
		{
			IList offices = ReadOffices(DbCommandUtil.CreateCommand(connection, SELECT_OFFICE + "WHERE OfficeNo = ?", officeNo));
			// A missing office raises an exception instead of returning null, so callers need not
			// check the result for null.
			if (offices.Count == 0) {
				throw new EntityNotFoundException("Office " + officeNo);
			}
			return (Office) offices[0];
		}

		public IList FindOfficeServices(ref IDbConnection connection, string officeNo)
		{
			IList result = new ArrayList();
			using (IDbCommand command = DbCommandUtil.CreateCommand(connection,
				"SELECT ServiceKindCode, StartMonth, EndMonth, Syogukaizen FROM OfficeService WHERE OfficeNo = ? ORDER BY ServiceKindCode, StartMonth",
				officeNo))
			using (IDataReader reader = command.ExecuteReader()) {
				while (reader.Read()) {
					// The service kind is built with an empty name because only its code comes
					// from this table. All four columns are read with GetString, so they must hold
					// non-null strings.
					result.Add(new OfficeService(officeNo, new ServiceKind(reader.GetString(0), ""),
						reader.GetString(1), reader.GetString(2), reader.GetString(3)));
				}
			}
			return result;
		}

		public IList FindCareManagers(ref IDbConnection connection, string officeNo)
		{
			IList result = new ArrayList();
			using (IDbCommand command = DbCommandUtil.CreateCommand(connection,
				"SELECT CareManagerNo, CareManagerName FROM CareManager WHERE OfficeNo = ? ORDER BY CareManagerNo",
				officeNo))
			using (IDataReader reader = command.ExecuteReader()) {
				while (reader.Read()) {
					result.Add(new CareManager(reader.GetString(0), reader.GetString(1)));
				}
			}
			return result;
		}

		public IList FindOwnOffices(ref IDbConnection connection)
		{
			// Kinds 1 and 2 are passed as parameters, so offices of kind 3 are left out.
			return ReadOffices(DbCommandUtil.CreateCommand(connection,
				SELECT_OFFICE + "WHERE OfficeKind = ? OR OfficeKind = ? ORDER BY OfficeNo", "1", "2"));
		}

		public void InsertOffice(ref IDbTransaction transaction, Office office)
		{
			// The flag is stored as 1 or 0, and ReadOffices turns any nonzero value back into
			// true.
			Execute(DbCommandUtil.CreateCommand(transaction,
				"INSERT INTO Office (OfficeNo, OfficeName, OfficeKind, MenuShowType, SocialWelfareReduction) VALUES (?, ?, ?, ?, ?)",
				office.GetOfficeNo(), office.GetOfficeName(), office.GetOfficeKind(), office.GetMenuShowType(),
				office.IsSocialWelfareReduction() ? 1 : 0));
			InsertDetails(transaction, office);
		}

		public void UpdateOffice(ref IDbTransaction transaction, Office office)
		{
			Execute(DbCommandUtil.CreateCommand(transaction,
				"UPDATE Office SET OfficeName = ?, OfficeKind = ?, MenuShowType = ?, SocialWelfareReduction = ? WHERE OfficeNo = ?",
				office.GetOfficeName(), office.GetOfficeKind(), office.GetMenuShowType(),
				office.IsSocialWelfareReduction() ? 1 : 0, office.GetOfficeNo()));
			// Services and care managers are deleted and then reinserted from the office's lists,
			// so an entry removed from a list is removed from the table. Service styles stay
			// because withStyles is false.
			DeleteDetails(transaction, office.GetOfficeNo(), false);
			InsertDetails(transaction, office);
		}

		public void DeleteOffice(ref IDbTransaction transaction, Office office)
		{
			// Detail rows, including service styles, are deleted before the Office row.
			DeleteDetails(transaction, office.GetOfficeNo(), true);
			Execute(DbCommandUtil.CreateCommand(transaction, "DELETE FROM Office WHERE OfficeNo = ?", office.GetOfficeNo()));
		}

		public int GetOfficeCount(ref IDbConnection connection)
		{
			return Convert.ToInt32(Scalar(DbCommandUtil.CreateCommand(connection, "SELECT COUNT(*) FROM Office")));
		}

		public int GetOfficeServiceSyoguksnCount(ref IDbConnection connection)
		{
			// Counts services whose code is not the empty string, which marks "no code". NULL
			// values are not counted either, because a <> comparison with NULL is never true in
			// SQL.
			return Convert.ToInt32(Scalar(DbCommandUtil.CreateCommand(connection,
				"SELECT COUNT(*) FROM OfficeService WHERE Syogukaizen <> ?", "")));
		}

		public IList GetOfficeServicestyle(ref IDbConnection connection, OfficeService officeService)
		{
			IList result = new ArrayList();
			// Styles are keyed by office, service kind and start month, so two periods of the same
			// service kind have separate style lists.
			using (IDbCommand command = DbCommandUtil.CreateCommand(connection,
				"SELECT ServiceStyle FROM OfficeServiceStyle WHERE OfficeNo = ? AND ServiceKindCode = ? AND StartMonth = ? ORDER BY ServiceStyle",
				officeService.GetOfficeNo(), officeService.GetServiceKindCode(), officeService.GetStartMonth()))
			using (IDataReader reader = command.ExecuteReader()) {
				while (reader.Read()) {
					result.Add(reader.GetString(0));
				}
			}
			return result;
		}

		public void UpdateOfficeMenuHyouji(ref IDbTransaction transaction, Office office)
		{
			Execute(DbCommandUtil.CreateCommand(transaction, "UPDATE Office SET MenuShowType = ? WHERE OfficeNo = ?",
				office.GetMenuShowType(), office.GetOfficeNo()));
		}

		public void UpdateAllOfficeMenuHyouji(ref IDbTransaction transaction)
		{
			// There is no WHERE clause, so every office is reset to menu type 1.
			Execute(DbCommandUtil.CreateCommand(transaction, "UPDATE Office SET MenuShowType = ?", "1"));
		}

		public string FindTkyEndYm(ref IDbConnection connection, string code)
		{
			// When no row matches, ExecuteScalar returns null and Convert.ToString turns it into
			// an empty string. A DBNull value also becomes an empty string.
			return Convert.ToString(Scalar(DbCommandUtil.CreateCommand(connection,
				"SELECT TkyEndYm FROM KaijoReason WHERE KaijoReasonCode = ?", code)));
		}

		private IList ReadOffices(IDbCommand command)
		{
			IList result = new ArrayList();
			// Takes ownership of the command and disposes it, so callers pass a freshly created
			// command and must not reuse it afterwards.
			using (command)
			using (IDataReader reader = command.ExecuteReader()) {
				while (reader.Read()) {
					Office office = new Office(reader.GetString(0), reader.GetString(1), reader.GetString(2));
					office.SetMenuShowType(reader.GetString(3));
					// The flag is read as an object and converted, so any numeric column type
					// works; 0 gives false, while 1 or 2 give true.
					office.SetSocialWelfareReduction(Convert.ToInt32(reader.GetValue(4)) != 0);
					result.Add(office);
				}
			}
			return result;
		}

		/// <summary>
		/// Runs one statement and disposes its command. The affected row count is discarded.
		/// </summary>
		private static void Execute(IDbCommand command)
		{
			using (command) {
				command.ExecuteNonQuery();
			}
		}

		/// <summary>
		/// Returns the first column of the first row, or null when there are no rows, and disposes
		/// the command.
		/// </summary>
		private static object Scalar(IDbCommand command)
		{
			using (command) {
				return command.ExecuteScalar();
			}
		}

		/// <summary>
		/// Every detail row takes its office number from the office, not from the service objects,
		/// so a service copied from another office is stored under this one.
		/// </summary>
		private void InsertDetails(IDbTransaction transaction, Office office)
		{
			foreach (OfficeService service in office.GetOfficeServices()) {
				Execute(DbCommandUtil.CreateCommand(transaction,
					"INSERT INTO OfficeService (OfficeNo, ServiceKindCode, StartMonth, EndMonth, Syogukaizen) VALUES (?, ?, ?, ?, ?)",
					office.GetOfficeNo(), service.GetServiceKindCode(), service.GetStartMonth(), service.GetEndMonth(),
					service.GetSyogukaizen()));
			}
			foreach (CareManager careManager in office.GetCareManagers()) {
				Execute(DbCommandUtil.CreateCommand(transaction,
					"INSERT INTO CareManager (OfficeNo, CareManagerNo, CareManagerName) VALUES (?, ?, ?)",
					office.GetOfficeNo(), careManager.GetCareManagerNo(), careManager.GetCareManagerName()));
			}
		}

		/// <param name="withStyles">サービス形態も消すか(事業所の削除のとき)</param>
		private void DeleteDetails(IDbTransaction transaction, string officeNo, bool withStyles)
		{
			// Service styles are deleted only when the office itself is removed. The table name
			// comes from this fixed list and never from input.
			string[] tables = withStyles
				? new string[] { "OfficeService", "CareManager", "OfficeServiceStyle" }
				: new string[] { "OfficeService", "CareManager" };
			foreach (string table in tables) {
				Execute(DbCommandUtil.CreateCommand(transaction, "DELETE FROM " + table + " WHERE OfficeNo = ?", officeNo));
			}
		}
	}
}

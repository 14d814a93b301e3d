/*
 * Declares the data access contract for the office ledger. Reads take an open connection, and
 * writes take a transaction so that an office row and its service and care manager rows change
 * together. Connections and transactions are passed by ref, although OfficeLedgerDAO never
 * reassigns them.
 */
using System.Collections;
using System.Data;
using Business.Ledger.MOffice.TO;

namespace Business.Ledger.MOffice.DAO
{
	/// <summary>
	/// 事業所台帳のデータアクセス
	/// </summary>
	public interface IOfficeLedgerDAO
	{
		/// <summary>全事業所(サービスなし)</summary>
		IList FindAllOffices(ref IDbConnection connection);

		/// <summary>事業所(サービスなし)。ないときは EntityNotFoundException</summary>
		Office FindByPrimaryKey(ref IDbConnection connection, string officeNo);

		/// <summary>
		/// Returns the services of one office, ordered by service kind code and then start month.
		/// Each service kind carries only its code.
		/// </summary>
		IList FindOfficeServices(ref IDbConnection connection, string officeNo);

		/// <summary>
		/// Returns the care managers of one office, ordered by care manager number.
		/// </summary>
		IList FindCareManagers(ref IDbConnection connection, string officeNo);

		/// <summary>自社(1)・職業紹介(2)の事業所</summary>
		IList FindOwnOffices(ref IDbConnection connection);

		/// <summary>事業所をサービス・ケアマネジャーとともに登録する</summary>
		void InsertOffice(ref IDbTransaction transaction, Office office);

		/// <summary>事業所を更新し、サービス・ケアマネジャーを置き換える</summary>
		void UpdateOffice(ref IDbTransaction transaction, Office office);

		/// <summary>
		/// Removes the office's services, care managers and service styles, then the office itself.
		/// </summary>
		void DeleteOffice(ref IDbTransaction transaction, Office office);

		/// <summary>
		/// Returns the number of rows in the Office table.
		/// </summary>
		int GetOfficeCount(ref IDbConnection connection);

		/// <summary>処遇改善加算コードのある事業所サービスの数</summary>
		int GetOfficeServiceSyoguksnCount(ref IDbConnection connection);

		/// <summary>事業所サービスのサービス形態コード</summary>
		IList GetOfficeServicestyle(ref IDbConnection connection, OfficeService officeService);

		/// <summary>事業所のメニュー表示を保存する</summary>
		void UpdateOfficeMenuHyouji(ref IDbTransaction transaction, Office office);

		/// <summary>全事業所のメニュー表示を従来(1)に戻す</summary>
		void UpdateAllOfficeMenuHyouji(ref IDbTransaction transaction);

		/// <summary>解除届理由コードの終了年月(ないときは "")</summary>
		string FindTkyEndYm(ref IDbConnection connection, string code);
	}
}

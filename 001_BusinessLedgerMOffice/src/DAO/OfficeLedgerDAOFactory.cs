/*
 * Hands every caller the same OfficeLedgerDAO instance, which is created once.
 */
namespace Business.Ledger.MOffice.DAO
{
	public class OfficeLedgerDAOFactory
	{
		private static IOfficeLedgerDAO dao = new OfficeLedgerDAO();

		public static IOfficeLedgerDAO GetOfficeLedgerDAO()
		{
			return dao;
		}
	}
}

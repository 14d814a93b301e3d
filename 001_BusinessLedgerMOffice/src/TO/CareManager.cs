/*
 * Holds a care manager's number and name, fixed at construction. OfficeLedgerDAO reads and writes
 * these values for each office.
 */
namespace Business.Ledger.MOffice.TO
{
	/// <summary>
	/// 事業所のケアマネジャー
	/// </summary>
	public class CareManager
	{
		private string careManagerNo;
		private string careManagerName;

		public CareManager(string careManagerNo, string careManagerName)
		{
			this.careManagerNo = careManagerNo;
			this.careManagerName = careManagerName;
		}

		public string GetCareManagerNo()
		{
			return careManagerNo;
		}

		public string GetCareManagerName()
		{
			return careManagerName;
		}
	}
}

/*
 * Holds one period of a service kind at an office, with its start and end months and an
 * improvement code. OfficeLedgerDAO fills it from OfficeService rows and writes it back. All
 * values are set in the constructor, and the class provides no way to change them afterwards.
 */
using Business.Master.TO;

namespace Business.Ledger.MOffice.TO
{
	/// <summary>
	/// 事業所のサービス
	/// </summary>
	public class OfficeService
	{
		private string officeNo;
		private ServiceKind serviceKind;
		private string startMonth;
		private string endMonth;
		private string syogukaizen;

		/// <param name="startMonth">開始年月(yyyyMM)</param>
		/// <param name="endMonth">終了年月(yyyyMM、期限なしは 999999)</param>
		/// <param name="syogukaizen">処遇改善加算コード(なしは "")</param>
		public OfficeService(string officeNo, ServiceKind serviceKind, string startMonth, string endMonth, string syogukaizen)
		{
			this.officeNo = officeNo;
			this.serviceKind = serviceKind;
			this.startMonth = startMonth;
			this.endMonth = endMonth;
			this.syogukaizen = syogukaizen;
		}

		public string GetOfficeNo()
		{
			return officeNo;
		}

		public ServiceKind GetServiceKind()
		{
			return serviceKind;
		}

		public string GetServiceKindCode()
		{
			// Delegates to the service kind, so a null service kind makes this call throw.
			// HasOfficeService and the DAO both depend on this code.
			return serviceKind.GetServiceKindCode();
		}

		public string GetStartMonth()
		{
			return startMonth;
		}

		public string GetEndMonth()
		{
			return endMonth;
		}

		public string GetSyogukaizen()
		{
			return syogukaizen;
		}
	}
}

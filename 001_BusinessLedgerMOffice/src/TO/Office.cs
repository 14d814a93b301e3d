/*
 * Models an office with its settings and two mutable lists, services and care managers, which
 * OfficeLedgerDAO writes out in full on insert and update. Callers edit the lists in place through
 * the getters or the add methods, then save the whole office. Clone copies both lists, so edits to
 * a copy's lists leave the original's lists unchanged.
 */
using System;
using System.Collections;

namespace Business.Ledger.MOffice.TO
{
	/// <summary>
	/// 事業所
	/// </summary>
	public class Office : ICloneable
	{
		/// <summary>
		/// サービスの追加の仕方
		/// </summary>
		public enum buttonModule
		{
			/// <summary>新しいサービスとして加える</summary>
			OFFICE_NEW
		}

		private string officeNo;
		private string officeName;
		private string officeKind;
		/// <summary>
		/// Defaults to 1, the traditional menu, until a value is set.
		/// </summary>
		private string menuShowType = "1";
		private bool socialWelfareReduction;
		private ArrayList officeServices = new ArrayList();
		private ArrayList careManagers = new ArrayList();

		/// <param name="officeKind">事業所種別(1:自社 2:職業紹介 3:他社)</param>
		public Office(string officeNo, string officeName, string officeKind)
		{
			this.officeNo = officeNo;
			this.officeName = officeName;
			this.officeKind = officeKind;
		}

		public object Clone()
		{
			Office office = (Office) MemberwiseClone();
			// Creates new lists holding the same elements, so the service and care manager objects
			// are shared with the original.
			office.officeServices = new ArrayList(officeServices);
			office.careManagers = new ArrayList(careManagers);
			return office;
		}

		public string GetOfficeNo()
		{
			return officeNo;
		}

		public string GetOfficeName()
		{
			return officeName;
		}

		public void SetOfficeName(string officeName)
		{
			this.officeName = officeName;
		}

		public string GetOfficeKind()
		{
			return officeKind;
		}

		public void SetOfficeKind(string officeKind)
		{
			this.officeKind = officeKind;
		}

		/// <summary>メニュー表示(1:従来 2-5:新レイアウト)</summary>
		public string GetMenuShowType()
		{
			return menuShowType;
		}

		public void SetMenuShowType(string menuShowType)
		{
			this.menuShowType = menuShowType;
		}

		/// <summary>社会福祉法人軽減の対象か</summary>
		public bool IsSocialWelfareReduction()
		{
			return socialWelfareReduction;
		}

		public void SetSocialWelfareReduction(bool socialWelfareReduction)
		{
			this.socialWelfareReduction = socialWelfareReduction;
		}

		/// <summary>サービスの一覧(この一覧から外すとサービスを除ける)</summary>
		public IList GetOfficeServices()
		{
			return officeServices;
		}

		/// <summary>
		/// Appends without checking for duplicates, so a second service with the same kind and
		/// start month is written as another row.
		/// </summary>
		public void AddOfficeService(OfficeService officeService, buttonModule module)
		{
			officeServices.Add(officeService);
		}

		public IList GetCareManagers()
		{
			return careManagers;
		}

		public void AddCareManager(CareManager careManager)
		{
			careManagers.Add(careManager);
		}

		public bool HasOfficeService(string serviceKindCode)
		{
			foreach (OfficeService officeService in officeServices) {
				// Compares codes with exact string equality, so case and padding must match.
				if (officeService.GetServiceKindCode() == serviceKindCode) {
					return true;
				}
			}
			return false;
		}

		/// <summary>
		/// 給付管理票を作る事業所か(居宅支援・予防支援・予防ケアマネ・小規模多機能・予防多機能型・複合型看小)
		/// </summary>
		public bool CanBenefitService()
		{
			// Returns true when the office has any one of these six service kind codes.
			foreach (string code in new string[] { "43", "46", "AF", "73", "75", "77" }) {
				if (HasOfficeService(code)) {
					return true;
				}
			}
			return false;
		}
	}
}

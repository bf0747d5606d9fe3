/*
 * Line type for credit memos, initialized under the CreditMemoLine name with the same four tag
 * names that CreditMemo passes to its CreditMemoLines field.
 */
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal sealed class CreditMemoLine: ItemLineItem {

		public CreditMemoLine() {
			Initialize("CreditMemoLine", 1, 1, 2);
		}


		public CreditMemoLine(string value) {
			Initialize("CreditMemoLine", 1, 1, 2);
			SetValue(value);
			this.FallbackValue = value;
		}

		protected internal override void OnInitialized() {
			// The base setup runs first, so the four tag names set below are the last ones
			// applied.
			base.OnInitialized();
			((AddModField) this).GetFieldValue("CreditMemoLine");
			((AddModField) this).SetModTag("CreditMemoLineGroup");
			((AddModField) this).SetTypeName("CreditMemoLineRet");
			((AddModField) this).SetEntityTypeName("CreditMemoLineGroupRet");
		}
	}
}

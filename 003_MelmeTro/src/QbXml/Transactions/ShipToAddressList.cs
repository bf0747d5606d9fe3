/*
 * Holds a list of ShipToAddress AddressBlock entries in the inherited Lines collection. Each block
 * takes this container's owner as its own and has required and extra version 12.0. AddLine fills a
 * new block by parsing the given text with ResetAndParse, while SetCount adds unfilled ones. ToXml
 * concatenates the blocks' XML in list order.
 */
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal sealed class ShipToAddressList: LineContainer {

	    internal ShipToAddressList(object owner, string lineName, string groupName, string retName, string groupRetName, int addMode, int modMode, int queryMode): base(owner, lineName, groupName, retName, groupRetName, addMode, modMode, queryMode) {
		}

		public override void AddLine(string value) {
			AddressBlock	address;

			// Until the first AddLine, Lines is null, and ToXml returns an empty string for it.
			if (this.Lines == null) {
				this.Lines = new ConnectionList();
			}
			address = new AddressBlock(((DataField) this).GetOwner(), "",       "ShipToAddress", "ShipToAddress",        1, 1, 2);
			((DataField) address).SetRequiredVersion("12.0");
			((DataField) address).SetExtraVersion("12.0");
			address.ResetAndParse(value, false);
			this.Lines.Add(address);
		}

		internal override string ToXml() {
			string xml;
			int index;
			AddressBlock address;
			string result;

			if (this.Lines == null) {
				result = "";
			} else {
				xml = "";
				for (index = 0; index < this.Lines.GetCount(); index = index + 1) {
					address = (AddressBlock) this.Lines.GetItem(index);
					// This skips every address whose HoldsValue returns false.
					if (!address.HoldsValue()) {
						continue;
					}
					xml += address.ToXml();
				}
				result = xml;
			}
			return result;
		}

		public int OwnerHasKey() {
			int result;

			result = this.Lines.GetCount();
			return result;
		}

		public void SetCount(int count) {
			int missing;
			AddressBlock address;

			// Example: with 3 addresses and count 1, missing is -2, so KeepFirst(1) trims the
			// list. Count 5 on 3 addresses adds two unparsed blocks. Lines must already exist
			// here.
			missing = count - OwnerHasKey();
			if (missing < 0) {
				this.Lines.KeepFirst(count);
			} else {
				while (missing > 0) {
					address = new AddressBlock(((DataField) this).GetOwner(), "",       "ShipToAddress", "ShipToAddress", 1, 1, 2);
					((DataField) address).SetRequiredVersion("12.0");
					((DataField) address).SetExtraVersion("12.0");
					this.Lines.Add(address);
					missing--;
				}
			}
		}
	}
}

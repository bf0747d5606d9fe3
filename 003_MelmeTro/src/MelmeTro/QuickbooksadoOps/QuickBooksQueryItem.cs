/*
 * Answers attribute listing and per-name lookup by forwarding both to one static
 * QuickBooksQueryAttributes shared by every instance.
 */
#region using

using System.Xml.XPath;

using QbXml.Transactions;


#endregion // using

namespace MelmeTro.QuickbooksadoOps {
	public class QuickBooksQueryItem : QueryItemBase {
		
		private static QuickBooksQueryAttributes attributes = new QuickBooksQueryAttributes();
		
		public override AttributeList<string> ListAttrs() {
			return attributes.ListAttrs();
		}
		
		public override string GetAttr(string name, QueryContext qryContext) {
			return attributes.GetAttr(name, qryContext);
		}
	}
}

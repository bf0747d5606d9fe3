using System.Text;

namespace QbXml.Transactions
{
	/// <summary>
	/// Builds text piece by piece (operation descriptions, requests, log lines). Append adds the
	/// text as it is.
	/// </summary>
	public class InfoBuilder
	{
		private readonly StringBuilder text = new StringBuilder();

		public InfoBuilder Append(object value) { text.Append(value); return this; }

		/// <summary>The number of characters built so far.</summary>
		public int GetLength() { return text.Length; }

		public override string ToString() { return text.ToString(); }
	}
}

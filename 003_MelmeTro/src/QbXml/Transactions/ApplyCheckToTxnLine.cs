/*
 * Models a two-field child element holding a transaction ID and an amount, registered in that
 * order in Fields. The element needs request version 7.0 and is marked offline only. It writes
 * ApplyCheckToTxnAdd tags around add output and ApplyCheckToTxnMod tags around value output.
 */
namespace QbXml.Transactions
{
	internal sealed class ApplyCheckToTxnLine : CompositeField
	{
		internal DollarAmount amount;
		internal TextField txnId;

		public ApplyCheckToTxnLine(object passedRoot, string addParentName, string addLocalName, int ieReq, int ieOut, int modeRequestDetail) :
			base(passedRoot, addParentName, addLocalName, ieReq, ieOut, modeRequestDetail)
		{
			txnId = new TextField((System.Object)this, "", "TxnID", "TxnID", 0, 0, 2);
			amount = new DollarAmount((System.Object)this, "", "Amount", "Amount", 1, 1, 2);
			Fields = new DataField[2];
			Fields[FieldCount++] = txnId;
			Fields[FieldCount++] = amount;
			SetRequiredVersion("7.0");
			MarkOfflineOnly();
		}
		public override string OpenTag()
		{
			return "<ApplyCheckToTxnAdd>";
		}
		public override string CloseTag()
		{
			return "</ApplyCheckToTxnAdd>";
		}
		public override string OpenTagForValue()
		{
			return "<ApplyCheckToTxnMod>";
		}
		public override string CloseTagForValue()
		{
			return "</ApplyCheckToTxnMod>";
		}
	}
}

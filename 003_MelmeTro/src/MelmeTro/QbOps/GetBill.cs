namespace MelmeTro.QbOps
{
	using System;
	using nsoftware.InQB;
	using QbXml.Transactions;

	/// <summary>
	/// Searches Bills in QuickBooks by id.
	/// </summary>

	public class GetBill : BillBase, RSBOperation
	{
		/// <summary>
		/// Searches Bills in QuickBooks by id.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Created before the try so that the finally block can always close the connection.
			EBill qbBill = new EBill();
			try
			{
				OpenQBConnection(ctx, qbBill);

				//Get LineItems
				qbBill.WriteFlagOne(true);
				// Null and the empty string are rejected. Any other value is sent as given.
				string id = ctx.GetInput("id");
				if (id == null || id.Equals(""))
					throw new ProviderException("Please enter the ID of the Bill you want to retrieve.");

				// Logged after validation, so requests with no id are never logged.
				LogRequest(ctx, qbBill);
				qbBill.ExecuteOperationFour(id);

				// Push Item
				PushBill(ctx, qbBill);
			}
			finally
			{
				// With no catch block, exceptions, including not-found, reach the caller
				// unwrapped. The connection is still closed.
				CloseQBConnection(ctx, qbBill);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info              desc='Searches Bills in QuickBooks by id.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id      \t\tdesc='The bill ID.'  req='true' />");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
			sb.Append(OutBillInfo);
			sb.Append(OutExpenseLineInfo);
			sb.Append(OutItemLineInfo);
			sb.Append(OutLinkedTxnInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();

		}
	}
}

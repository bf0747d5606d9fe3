namespace MelmeTro.QbOps
{
	using System;
	using nsoftware.InQB;
	using QbXml.Transactions;

	/// <summary>
	/// Searches Checks in QuickBooks by id.
	/// </summary>

	public class GetCheck : CheckBase, RSBOperation
	{
		/// <summary>
		/// Searches Checks in QuickBooks by id.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Created before the try so that the finally block can always close it.
			ECheck qbCheck = new ECheck();
			try
			{
				OpenQBConnection(ctx, qbCheck);
				string id = ctx.GetInput("id");
				// Null or empty ids are rejected before anything is logged or sent.
				if (id == null || id.Equals(""))
					throw new ProviderException("Please enter the ID of the Check you want to retrieve.");

				LogRequest(ctx, qbCheck);
				// Only reached with a non-empty id.
				qbCheck.SetLicenseKey(id);

				// Push Item
				PushCheck(ctx, qbCheck);
			}
			finally
			{
				// With no catch block, exceptions propagate unwrapped, and the connection is still
				// closed here.
				CloseQBConnection(ctx, qbCheck);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info              desc='Searches Checks in QuickBooks by id.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id      \t\tdesc='The Check ID.'  req='true' />");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
			sb.Append(OutCheckInfo);
			sb.Append(OutExpenseLineInfo);
			sb.Append(OutItemLineInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();

		}
	}
}

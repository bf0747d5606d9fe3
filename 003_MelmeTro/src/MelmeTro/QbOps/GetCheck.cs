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
			sb.Ef("<rsb:info              desc='Searches Checks in QuickBooks by id.'>");
			sb.Ef(NS);
			sb.Ef(QBBasic);
			sb.Ef("<input name=id      \t\tdesc='The Check ID.'  req='true' />");
			sb.Ef("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
			sb.Ef(OutCheckInfo);
			sb.Ef(OutExpenseLineInfo);
			sb.Ef(OutItemLineInfo);
			sb.Ef("</rsb:info>");
			return sb.Ez();

		}
	}
}

namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single SalesReceipt in QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeleteSalesReceipt : SalesReceiptBase, RSBOperation
	{
		private static String TABLE = "deletesalesreceipt";


		/// <summary>
		/// Deletes a single SalesReceipt from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can close its connection on every
			// path.
			ESalesReceipt qbSalesReceipt = new ESalesReceipt();
			try
			{

				// Opened first. The id check below therefore runs with a live connection that the
				// finally block tears down.
				OpenQBConnection(ctx, qbSalesReceipt);

				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbSalesReceipt.tJ(ctx.GetInput("id"));
				}
				else
				{
					// Rewrapped by the catch below into a ProviderException around this one.
					throw new ProviderException("Please enter the ID of the Sales Receipt you want to delete.");
				}
       
        // Logged after the id has been passed to the record and before the delete call.
        LogRequest(ctx, qbSalesReceipt);

				// Call DELETE
				qbSalesReceipt.hR();
				
				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Written only after the delete call returned normally. The id is echoed from
				// input.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				CloseQBConnection(ctx, qbSalesReceipt);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single Sales Receipt in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id              desc='Sales Receipt ID. Sales Receipt must exist in QuickBooks.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted Sales Receipt.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the Sales Receipt has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}

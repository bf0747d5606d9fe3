namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single SalesOrder from QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeleteSalesOrder : SalesOrderBase, RSBOperation
	{
		private static String TABLE = "deletesalesorder";


		/// <summary>
		/// Deletes a single SalesOrder from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Created before the try so that the finally block can always close its connection.
			ESalesOrder qbSalesOrder = new ESalesOrder();
			try
			{

				// The connection is opened before input validation, so the missing-id path also
				// opens and closes it.
				OpenQBConnection(ctx, qbSalesOrder);

				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbSalesOrder.SetRemarks(ctx.GetInput("id"));
				}
				else
				{
					// Caught by the handler below and wrapped again in a ProviderException.
					throw new ProviderException("Please enter the ID of the Sales Order you want to delete.");
				}

				// Logged after the id has been passed to the record, so the log reflects the
				// request as sent.
				LogRequest(ctx, qbSalesOrder);

				// Call DELETE
				qbSalesOrder.ReleaseLock();
 
				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Only reached when ReleaseLock did not throw. The id is echoed from input.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				CloseQBConnection(ctx, qbSalesOrder);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single Sales Order from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id              desc='Sales Order ID. Sales Order must exist in QuickBooks.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted Sales Order.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the Sales Order has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}


}

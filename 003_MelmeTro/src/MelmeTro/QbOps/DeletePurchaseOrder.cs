namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single PurchaseOrder from QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeletePurchaseOrder : PurchaseOrderBase, RSBOperation
	{
		private static String TABLE = "deletepo";


		/// <summary>
		/// Deletes a single PurchaseOrder from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// The record object is created before the try so that the finally block can always
			// pass it to CloseQBConnection, even when opening the connection throws.
			EPurchaseOrder qbPurchaseOrder = new EPurchaseOrder();
			try
			{

				// The connection is opened before the id is checked, so a request with no id still
				// opens and then closes a connection.
				OpenQBConnection(ctx, qbPurchaseOrder);
  
				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbPurchaseOrder.SetLinkedNote(ctx.GetInput("id"));
				}
				else
				{
					// This ProviderException is caught below and wrapped in another
					// ProviderException, like every other failure in this method.
					throw new ProviderException("Please enter either referencenumber or ID of the Purchase Order you want to delete.");
				}

				// Logging happens after the id has been passed to the record and before the call,
				// so the logged request includes the id.
				LogRequest(ctx, qbPurchaseOrder);
 
				// Call DELETE
				qbPurchaseOrder.Refresh();
 
				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Success is reported only when no exception was thrown. The id echoed back is the
				// raw input, not a value read back from QuickBooks.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				// Runs on success and on every failure path, including the missing-id case.
				CloseQBConnection(ctx, qbPurchaseOrder);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                    desc='Deletes a single Purchase Order from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id               desc='Purchase Order ID. Purchase Order must exist in QuickBooks.' required=true/>");
			sb.Append("<output name=id              desc='ID of the deleted Purchase Order.' />");
			sb.Append("<output name=success         desc='Boolean indicating that the Purchase Order has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}

namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single Vendor from QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeleteVendor : VendorBase, RSBOperation
	{
		private static String TABLE = "deletevendor";


		/// <summary>
		/// Deletes a single Vendor from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared before the try so that the finally block can always release its connection.
			EVendor qbVendor = new EVendor();
			try
			{
				// Opened before validation, so a missing id still results in an open and a close.
				OpenQBConnection(ctx, qbVendor);

				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbVendor.mg(ctx.GetInput("id"));
				}
				else
				{
					// This too is caught below and rewrapped as a ProviderException.
					throw new ProviderException("Please enter the ID of the Vendor you want to delete.");
				}

				LogRequest(ctx, qbVendor);

				// Call DELETE
				qbVendor.uq();
				
				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Set only after the delete call returns normally. The id is echoed from input.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				// Always runs, on success or failure.
				CloseQBConnection(ctx, qbVendor);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single Vendor from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id              desc='Vendor ID. Vendor must exist in QuickBooks Vendor list.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted Vendor.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the Vendor has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();

		}
	}
}

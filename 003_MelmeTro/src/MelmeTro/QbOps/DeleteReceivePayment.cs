namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single ReceivePayment from QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeleteReceivePayment : ReceivePaymentBase, RSBOperation
	{

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single ReceivePayment from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id              desc='ReceivePayment ID. ReceivePayment must exist in QuickBooks.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted ReceivePayment.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the ReceivePayment has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}

		/// <summary>
		/// Deletes a single ReceivePayment from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can always close the connection
			// this object uses.
			EReceivePayment qbReceivePayment = new EReceivePayment();
			try
			{

				OpenQBConnection(ctx, qbReceivePayment);

				// The connection is already open at this point, so a missing id still costs a
				// connection open and close.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbReceivePayment.SetFilter(ctx.GetInput("id"));
				}
				else
				{
					// This exception is caught below and rewrapped as a ProviderException.
					throw new ProviderException("Please enter the ID of the ReceivePayment you want to delete.");
				}

				LogRequest(ctx, qbReceivePayment);

				// DELETE Item from QuickBooks
				qbReceivePayment.Refresh();
 
				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Reached only when Refresh returned without throwing. Output id is the caller's
				// input echoed back.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
    
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				// Always runs, so the connection is released even after a failed delete.
				CloseQBConnection(ctx, qbReceivePayment);
			}

		}
	}
}

namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Deletes a single TimeTracking record from QuickBooks. Not supported when using QuickBooks Online Edition.
	/// </summary>
	public class DeleteTimeTracking : TimeTrackingBase, RSBOperation
	{
		private static String TABLE = "deletetimetracking";

		/// <summary>
		/// Deletes a single TimeTracking from QuickBooks. Not supported when using QuickBooks Online Edition.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that CloseQBConnection in the finally block always has
			// it.
			ETimeTracking qbTimeTracking = new ETimeTracking();
			try
			{
				// The connection is opened before the id is checked, so even rejected requests
				// open and close it.
				OpenQBConnection(ctx, qbTimeTracking);

				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbTimeTracking.mA(ctx.GetInput("id"));
				}
				else
				{
					// Caught below and wrapped in a further ProviderException, as every exception
					// here is.
					throw new ProviderException("Please enter the ID of the TimeTracking record you want to delete.");
				}


				// Logged after the id has been passed to the record, so the logged request carries
				// it.
				LogRequest(ctx, qbTimeTracking);

				// Call DELETE
				qbTimeTracking.uA();

				// PushItem
				ctx.SetOutput("id", ctx.GetInput("id"));
				// Success is only set when no step threw. The output id is the input value.
				ctx.SetOutput("success", "true");
				ctx.PushItem();
			}
			catch (Exception e)
			{
				throw new ProviderException(e);
			}
			finally
			{
				CloseQBConnection(ctx, qbTimeTracking);
			}
		}

		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single TimeTracking record from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id              desc='TimeTracking ID. The TimeTracking record must exist in the QuickBooks TimeTracking list.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted TimeTracking record.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the TimeTracking record has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}

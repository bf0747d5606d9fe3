namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Gets a single BillPaymentCheck in QuickBooks by ID.
	/// </summary>
	public class GetBillPaymentCheck : BillPaymentBase, RSBOperation
	{
		/// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info             desc='Gets a single BillPayment in QuickBooks by ID.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id        desc='BillPayment ID.' required=true/>");
			sb.Append("<input name='outputitem'           desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
			sb.Append(OutBillPaymentInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();

		}

		/// <summary>
		/// Gets a single BillPaymentCheck in QuickBooks by ID.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can always close its connection.
			EBillPayment qbBillPayment = new EBillPayment();

			try
			{
				OpenQBConnection(ctx, qbBillPayment);

				// Prepare the query
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					// Logging happens only in the valid-id branch, so rejected requests leave no
					// log entry.
					LogRequest(ctx, qbBillPayment);
					qbBillPayment.ExecutePaymentOperationSix(ctx.GetInput("id"));

					PushBillPayment(ctx, qbBillPayment, "Get BillPayment Success.");
				}
				else
				{
					// Caught below. Unless NotFound matches it, it is rethrown wrapped in a
					// ProviderException.
					throw new ProviderException("Please enter the ID of the BillPayment you want to retrieve.");
				}

			}
			catch (Exception e)
			{
				// A not-found error ends the request with no output item and no exception.
				if (!NotFound(e)) throw new ProviderException(e);
			}
			finally
			{
				// Always runs, including after a swallowed not-found error.
				CloseQBConnection(ctx, qbBillPayment);
			}
		}
		// end Exec
	}
}

namespace MelmeTro.QbOps
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// Gets a single BillPaymentCreditCard in QuickBooks by ID.
	/// </summary>
	public class GetBillPaymentCreditCard : BillPaymentBase, RSBOperation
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
		/// Gets a single BillPaymentCreditCard in QuickBooks by ID.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can always release the
			// connection.
			EBillPayment qbBillPayment = new EBillPayment();

			try
			{
				OpenQBConnection(ctx, qbBillPayment);

				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					// Logged only once an id is known to be present.
					LogRequest(ctx, qbBillPayment);
					qbBillPayment.WritePaymentCount(1);
					qbBillPayment.ExecutePaymentOperationSix(ctx.GetInput("id"));

					PushBillPayment(ctx, qbBillPayment, "Get BillPayment Success.");
				}
				else
				{
					// Caught below and wrapped, unless NotFound matches it.
					throw new ProviderException("Please enter the ID of the BillPayment you want to retrieve.");
				}

			}
			catch (Exception e)
			{
				// Not-found is silently swallowed: the caller receives no item and no error.
				if (!NotFound(e)) throw new ProviderException(e);
			}
			finally
			{
				// Runs on every path, including a swallowed not-found error.
				CloseQBConnection(ctx, qbBillPayment);
			}
		} 
		// end Exec
	}
}

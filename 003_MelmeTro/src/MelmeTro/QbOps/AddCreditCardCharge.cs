/*
 * Builds a QuickBooks credit card charge from the context input and logs the request. When the
 * "writetofile" input is empty, it commits the charge, updates custom fields and pushes the
 * result. Otherwise it writes the request text to a file. The connection is closed in the finally
 * block whether or not a step throws.
 */
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	// Add Credit Card Charge

	// Adds a new credit card charge in QuickBooks.


	public class AddCreditCardCharge: CCChargeBase, RSBOperation
	{

		public void Exec(RSBContext ctx)
		{
			nsoftware.InQB.ECCCharge ccCharge = new nsoftware.InQB.ECCCharge();

			try
			{
				OpenQBConnection(ctx, ccCharge);
				this.GetData(ctx, ccCharge);
				this.LogRequest(ctx, ccCharge);

				// Any non-empty "writetofile" value skips the commit, so nothing is added in
				// QuickBooks.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					ccCharge.CommitChanges();
					this.UpdateCustomFields(ctx, ccCharge);
					this.PushCCCharge(ctx, ccCharge);
				}
				else
				{
					ccCharge.ComputeCheckDigit("FullRequest=True");
					WriteToFile(ctx, ccCharge.GetExtraText());
				}
			}
			finally
			{
				// Runs even when opening, reading input or committing fails.
				CloseQBConnection(ctx, ccCharge);
			}
		}

		public string Info()
		{
			var sb = new InfoBuilder();

			sb.Append("<rsb:info             desc='Adds a Credit card charge in QuickBooks.'>");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append(InWriteToFile);
			sb.Append(this.GetInCCChargeInfo());
			sb.Append(OutCCChargeInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();
		}

		protected internal override int GetJobType()
		{
			int jobType = 0;
			return jobType;
		}
	}
}

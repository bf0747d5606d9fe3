/*
 * Adds a receive payment. Exec opens a connection, lets GetData copy the inputs and applied-to
 * lines onto the object, and logs the request. It then either finishes the add and pushes the
 * result, or writes the full request to a file. Job type 0 steers the shared base code into its
 * add paths.
 */
using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Adds a new ReceivePayment in QuickBooks.
	/// </summary>
	public class AddReceivePayment: ReceivePaymentBase, RSBOperation
	{

		public AddReceivePayment(){}

		public string Info()
		{
			InfoBuilder sb  = new InfoBuilder();

			sb.Append("<rsb:info                   desc='Adds a ReceivePayment in QuickBooks.'>");
			sb.Append(QBBase.NS);
			sb.Append(QBBase.QBBasic);
			sb.Append(QBBase.InWriteToFile);
			sb.Append("<input name='amount'        desc='The amount of the payment received from the Customer. This property is required.' />");
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
			sb.Append(GetInRecPaymentInfo());
			sb.Append(QBBase.InCustomField);
			sb.Append(ReceivePaymentBase.OutRecPaymentInfo);
			sb.Append("</rsb:info>");

			return sb.ToString();
		}

		public void Exec(RSBContext ctx)
		{
			nsoftware.InQB.EReceivePayment recpayment = new nsoftware.InQB.EReceivePayment();
			try
			{
				OpenQBConnection(ctx, recpayment);
				GetData(ctx, recpayment);
				LogRequest(ctx, recpayment);

				// Finish runs before UpdateCustomFields and PushReceivePayment, which read the
				// object's id and response afterwards.
				if(StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					recpayment.Finish() ;
					this.UpdateCustomFields(ctx, recpayment);
					this.PushReceivePayment(ctx, recpayment, "Add ReceivePayment Success.");
				}
				else
				{
					// The GetIsPaid text written here is the same text LogRequest records as the
					// request.
					recpayment.ResolveName("FullRequest=True");
					WriteToFile(ctx, recpayment.GetIsPaid());
				}
                	
			}
			catch(Exception e)
			{
				throw new ProviderException(e) ;
			}
			finally
			{
				CloseQBConnection(ctx, recpayment);
			}
		}

		/// <summary>
		/// Returning 0 makes the base class clear existing lines, add one line per appliedtorefid
		/// input and log an Add request.
		/// </summary>
		protected internal override int GetJobType()
		{
			int job = 0;
			return job;
		}

	}
}

using System;

using nsoftware.InQB;

using MelmeTro;

using System.Data.RSSBus;

using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// RSSBus operation class for the CreditMemo entity. 
	/// Defines the AddCreditMemo action.
	/// </summary>
	///
	public class AddCreditMemo : CreditMemoBase, RSBOperation
	{
		private static string OPERATION_NAME = "addcreditmemo";

		/// <summary>
		/// Executes the main logic of AddCreditMemo operation.
		/// </summary>
		/// <param name="ctx">RSBContext object which is passed in the current operation.</param>
		/// 
		public void Exec(RSBContext ctx)
		{
			ECreditMemo creditMemo = new ECreditMemo();

			try
			{
				OpenQBConnection(ctx, creditMemo);  //Initiates a connection. This needs to be called before any other operations below

				AddCreditMemoRecord(ctx, creditMemo);
			}
			catch (Exception ex)
			{
				// Any failure, including the wrapped ones from AddCreditMemoRecord, surfaces as a
				// ProviderException.
				throw new ProviderException(ex);
			}
			finally
			{
				CloseQBConnection(ctx, creditMemo);
			}
		}

		/// <summary>
		/// Gets the information for the current operation. 
		/// </summary>
		/// <returns>A string that contains all information for the current operation.</returns>
		/// 
		public String Info()
		{
			InfoBuilder sbInfo = new InfoBuilder();

			sbInfo.Append("<rsb:info                   desc='Adds a Credit Memo in QuickBooks.'>");

			sbInfo.Append(NS);
			sbInfo.Append(QBBasic);
			sbInfo.Append(InWriteToFile);

			sbInfo.Append("<input name=customername    desc='Customer name this Credit Memo is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
			sbInfo.Append("<input name=customerid      desc='Customer id this Credit Memo is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");

			sbInfo.Append("<input name=referencenumber       desc='Reference number.'/>");

			sbInfo.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			sbInfo.Append(GetInCreditMemoInfo());
			sbInfo.Append(InCustomField);

			sbInfo.Append(OutCreditMemoInfo);


			sbInfo.Append("</rsb:info>");

			return sbInfo.ToString();
		}

		/// <summary>
		/// Reads the customer named by customername (or given by customerid) so its stored billing
		/// and shipping addresses can serve as defaults. The customer object has its own
		/// connection, closed in the finally block whatever happens.
		/// </summary>
		private void AddCreditMemoRecord(RSBContext ctx, ECreditMemo creditMemo)
		{
			ECustomer objCustomer = new ECustomer();

			try
			{
				OpenQBConnection(ctx, objCustomer);	//Initiates a connection. This needs to be called before any other operations below

				// Either customername or customerid names the customer; when both are given,
				// customername is used.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("customername")) && StringHelper.IsNullOrEmpty(ctx.GetInput("customerid")))
				{
					throw new ProviderException("Customer name is missing.");
				}

				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customername")))
				{
					objCustomer.setListBy(ctx.GetInput("customername"));	//Set the desired customer to read from.

					creditMemo.setCustomerName(ctx.GetInput("customername"));
				}
				else
				{
					objCustomer.SetCustomerFilterId(ctx.GetInput("customerid"));
					creditMemo.Config("CustomerId=" + ctx.GetInput("customerid"));
				}

				// Each address starts from the customer's own address, and the billing or shipping
				// inputs are merged over it by InputAddress.
				creditMemo.setBillAddr(InputAddress(ctx, "billing", objCustomer.getBillAddr()));
				creditMemo.setShipAddr(InputAddress(ctx, "shipping", objCustomer.getShipAddr()));

				GetOtherData(ctx, creditMemo);

				GetItemData(ctx, creditMemo);

				// The request is logged before the branch, so it is recorded both when submitting
				// and when writing to a file.
				LogRequest(ctx, creditMemo);	//Logging the actual request

				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					// cancel() is called just before the custom fields are applied and the memo is
					// pushed to QuickBooks; those calls run only on this branch.
					creditMemo.cancel();

					UpdateCustomFields(ctx, creditMemo);

					PushCreditMemo(ctx, creditMemo);
				}
				else 
				{
					// With FullRequest=True the logged request data holds the whole request, which
					// is what gets written to the file instead of being submitted.
					creditMemo.config("FullRequest=True");

					WriteToFile(ctx, creditMemo.getLogRequestData());
				}
			}
			catch (Exception ex)
			{
				throw new ProviderException(ex);
			}
			finally
			{
				CloseQBConnection(ctx,objCustomer);
			}
		}

		/// <summary>
		/// Returns the job type for the operation
		/// </summary>
		/// <returns> Job type</returns>
		override protected internal int GetJobType()
		{
			int jobType = 0;

			return jobType;
		}
	}
}

/*
 * Adds a sales order through the InQB component. Exec opens a connection on an ESalesOrder,
 * InsertSO fills it, and the connection is closed in finally even when a step fails. InsertSO
 * opens a second connection on an ECustomer and passes that customer's billing and shipping
 * addresses to InputAddress. A writetofile input sends the built request to a file instead of
 * committing it. Every exception leaves as a ProviderException.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	public class AddSalesOrder:SalesOrderBase, RSBOperation
	{
		private static string opName = "addsalesorder";
		public void  Exec(RSBContext ctx)
		{
			nsoftware.InQB.ESalesOrder soObj = new nsoftware.InQB.ESalesOrder();
			try
			{
				// The sales order connection is opened before InsertSO sets anything on soObj.
				OpenQBConnection(ctx, soObj);
				InsertSO(ctx, soObj);
			}
			catch (System.Exception e)
			{
				// A ProviderException thrown by InsertSO is wrapped once more here.
				throw new ProviderException(e); 
			}
			finally
			{
				// Runs after success and after failure, so the sales order connection is always
				// closed.
				CloseQBConnection(ctx, soObj);
			}
		}
		
		public string Info()
		{
			// The fragments are appended in order and form one rsb:info element, closed by the
			// last append.
			InfoBuilder b = new InfoBuilder();
			b.Append("<rsb:info               desc='Adds a Sales Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			b.Append(NS);
			b.Append(QBBasic);
			b.Append(InWriteToFile);
			b.Append("<input name=customername  desc='Customer name this Sales Order is to be recorded under. Customer must exist in QuickBooks (in Customer list).' />");
			b.Append("<input name=customerid  desc='Customer id this Sales Order is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
			b.Append("<input name=referencenumber   desc='Reference number.'/>");
			b.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			b.Append(GetInSalesOrderInfo());
			b.Append(InCustomField);
			b.Append(OutSalesOrderInfo);
			b.Append("</rsb:info>");
			string str = b.ToString();
			return str;
		}
		
		private void  InsertSO(RSBContext ctx, ESalesOrder soObj)
		{
			nsoftware.InQB.ECustomer customer = new nsoftware.InQB.ECustomer();
			try
			{
				// The customer object has its own connection, which this method's finally closes.
				OpenQBConnection(ctx, customer);
				// Either customername or customerid names the customer; when both are given,
				// customername is used. Neither stops the order before anything is set on it.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("customername")) && StringHelper.IsNullOrEmpty(ctx.GetInput("customerid")))
				{
					throw new ProviderException("Customer name is missing."); 
				}
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customername")))
				{
					customer.setName(ctx.GetInput("customername"));
					customer.GetByName(ctx.GetInput("customername"));
					soObj.SetCustomerName(ctx.GetInput("customername"));
				}
				else
				{
					customer.SetCustomerFilterId(ctx.GetInput("customerid"));
					soObj.LookupCode("CustomerId=" + ctx.GetInput("customerid"));
				}
				// In the customerid branch the customer only had a filter id set before its
				// addresses are read.
				soObj.SetBillingAddress(InputAddress(ctx, "billing", customer.getBillAddress()));
				soObj.SetChannelCode(InputAddress(ctx, "shipping", customer.getShipAddress()));
				GetOtherData(ctx, soObj);
				GetItemData(ctx, soObj);
				LogRequest(ctx, soObj);
				// Any non-empty writetofile value skips CommitOrder, the custom field update and
				// the push.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					soObj.LookupCode("FullRequest=True");
					WriteToFile(ctx, soObj.GetNotes()); 
				}
				else
				{
					soObj.CommitOrder();
					// Custom fields are updated only after CommitOrder returns.
					UpdateCustomFields(ctx, soObj);
					PushSalesOrder(ctx, soObj);
				}
			}
			catch (System.Exception e)
			{
				throw new ProviderException(e); 
			}
			finally
			{
				CloseQBConnection(ctx, customer);
			}
		}
		
		protected internal override int GetJobType()
		{
			int jt = 0;
			return jt;
		}
	}
}

/*
 * Adds a purchase order from the context inputs. Exec opens a connection on a purchase-order
 * object and hands it to AddOrder. AddOrder opens a second connection on a vendor object, copies
 * the vendor, shipping, header and item inputs onto the order, and logs the request. It then
 * either saves and pushes the order or writes the full request to a file. Failures in either stage
 * surface as ProviderException, and each object's connection is closed in its own finally block.
 */
using System;

namespace MelmeTro.QbOps
{
	public class AddPurchaseOrder: PurchaseOrderBase, RSBOperation
	{
		private static string opName = "addpo" ;

		public void Exec(RSBContext ctx)
		{
			nsoftware.InQB.EPurchaseOrder purchaseorder = new nsoftware.InQB.EPurchaseOrder() ;
			try
			{
				// The connection is opened before AddOrder fills the object, and the finally block
				// closes it even when opening fails.
				OpenQBConnection(ctx, purchaseorder) ;
				AddOrder(ctx, purchaseorder) ;
			}
			catch(Exception e)
			{
				throw new QbXml.Transactions.ProviderException(e) ;
			}
			finally
			{
				CloseQBConnection(ctx, purchaseorder);
			}
		}

		/// <summary>
		/// Builds the operation's description markup from shared fragments plus this operation's
		/// own inputs and the purchase-order outputs.
		/// </summary>
		public string Info()
		{
			QbXml.Transactions.InfoBuilder output = new QbXml.Transactions.InfoBuilder();

			output.Append("<rsb:info                 desc='Adds a Purchase Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
			output.Append(QBBase.NS);
			output.Append(QBBase.QBBasic);
			output.Append(QBBase.InWriteToFile);
			output.Append("<input name=referencenumber     desc='Purchase Order reference number.'/>");
			output.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
			output.Append(GetInPurchaseOrderInfo());
			output.Append(QBBase.InCustomField);
			output.Append(PurchaseOrderBase.OutPOInfo);
			output.Append("</rsb:info>");

			return output.ToString();
		}

		private void AddOrder(RSBContext ctx, nsoftware.InQB.EPurchaseOrder purchaseorder)
		{
			nsoftware.InQB.EVendor vendor = new nsoftware.InQB.EVendor();
			try
			{
				OpenQBConnection(ctx, vendor);
				// At least one of vendorname or vendorid is required; when both are given,
				// vendorname is used and vendorid is ignored.
				if(QbXml.Transactions.StringHelper.IsNullOrEmpty(ctx.GetInput("vendorname")) && QbXml.Transactions.StringHelper.IsNullOrEmpty(ctx.GetInput("vendorid")))
				{
					throw new QbXml.Transactions.ProviderException("Vendor name is missing.");
				}

				//Setting vendor level
				if(!QbXml.Transactions.StringHelper.IsNullOrEmpty(ctx.GetInput("vendorname")))
				{
					vendor.mx(ctx.GetInput("vendorname"));
					purchaseorder.SetShipMethod(ctx.GetInput("vendorname"));
				}
				else
				{
					vendor.mg(ctx.GetInput("vendorid"));
					purchaseorder.SetTemplate(ctx.GetInput("vendorid"));
				}
		
				purchaseorder.SetClassRef(this.InputAddress(ctx, "vendor", vendor.Pg()));
				GetShipAddress(ctx, purchaseorder, "add");
				GetOtherData(ctx, purchaseorder);
		
				GetItemData(ctx, purchaseorder);
		
				LogRequest(ctx, purchaseorder);

				// An empty writetofile input saves the order, updates its custom fields and pushes
				// it; otherwise nothing is saved and the full request text goes to the file
				// instead.
				if(QbXml.Transactions.StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					purchaseorder.Save();
                    UpdateCustomFields(ctx, purchaseorder);
					PushPurchaseOrder(ctx, purchaseorder);
				}
				else
				{
					purchaseorder.ResolveName("FullRequest=True");
					this.WriteToFile(ctx, purchaseorder.GetTerms());
				}
			}
			catch(Exception e)
			{
				throw new QbXml.Transactions.ProviderException(e) ;
			}
			finally
			{
				CloseQBConnection(ctx, vendor);
			}
		}




		/// <summary>
		/// Job type 0 is what this add operation reports to its base class.
		/// </summary>
		protected internal override int GetJobType()
		{
			int job = 0;
			return job;
		}
	}
}

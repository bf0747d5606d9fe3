/*
 * Runs one sales-order update against QuickBooks as a MIRORELOperation. Exec opens the connection
 * for an ESalesOrder, hands it to doExec and closes it in a finally block. Info returns the
 * descriptor text of accepted inputs. doExec reads the required id and resolves the customer
 * through a second ECustomer connection. It then fills addresses, other data and line items from
 * the context, logs, validates, applies custom fields and pushes the order. Failures leave as
 * ProviderException.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Updates one existing sales order; a new customer can be given by name or id, and its
    /// addresses become the defaults.
    /// </summary>
    public class UpdateSalesOrder : SalesOrderBase, MIRORELOperation
    {
        private static String inputName = "updatesalesorder";

        /// <summary>
        /// OpenQBConnection must run before doExec, which works on the open salesorder. The finally
        /// block closes the connection even when opening or updating throws. doExec already wraps
        /// its own errors, so the caller gets a ProviderException whose inner exception is another
        /// ProviderException.
        /// </summary>
        public void Exec(MIRORELContext ctx)
        {
            ESalesOrder salesorder = new ESalesOrder();

            try
            {
                OpenQBConnection(ctx, salesorder);
                doExec(ctx, salesorder);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, salesorder);
            }
        }

        public String Info()
        {
            // Appends the fixed input descriptions between the shared fragments (NS, QBBasic,
            // sales-order inputs, custom fields, outputs). The order of appends is the order in
            // the returned text, and only id is marked required.
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info                 desc='Updates a Sales Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id            desc='The sales order ID. The sales order must exist in QuickBooks.' required=true/>");
            info.Append("<input name=customername  desc='New customer name this Sales Order is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
            info.Append("<input name=customerid    desc='New customer id this Sales Order is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: SalesOrderLineItems.' />");
            info.Append(GetInSalesOrderInfo());
            info.Append(InCustomField);
            info.Append(OutSalesOrderInfo);
            info.Append("</mirorel:info>");

            return info.ToString();
        }

        private void doExec(MIRORELContext ctx, ESalesOrder salesorder)
        {
            // Used only when customername or customerid is set, but closed in finally on every path.
            ECustomer cust = new ECustomer();

            try
            {
                // set up any inputs specific to UpdateSalesOrder request

                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    salesorder.SetRemarks(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Sales Order you want to update.");
                }

                string customer;
                string shipping;
                // customername or customerid names the new customer; when both are given,
                // customername is used.
                if (!String.IsNullOrEmpty(ctx.GetInput("customername")))
                {
                    salesorder.SetCustomerName(ctx.GetInput("customername"));
                    OpenQBConnection(ctx, cust);
                    cust.setName(ctx.GetInput("customername"));
                    cust.GetByName(ctx.GetInput("customername"));
                    customer = cust.getBillAddress();
                    shipping = cust.getShipAddress();
                }
                else if (!String.IsNullOrEmpty(ctx.GetInput("customerid")))
                {
                    // The sales order gets the id through LookupCode as a "CustomerId=" pair; for
                    // example, customerid 42 gives "CustomerId=42". The customer object is
                    // filtered by the same id instead of being fetched by name.
                    salesorder.LookupCode("CustomerId=" + ctx.GetInput("customerid"));
                    OpenQBConnection(ctx, cust);
                    cust.SetCustomerFilterId(ctx.GetInput("customerid"));
                    customer = cust.getBillAddress();
                    shipping = cust.getShipAddress();
                }
                else
                {
                    // With no new customer, the defaults come from the sales order's own
                    // GetShippingAddress and GetPriority values, so both variables are assigned on
                    // every path before use.
                    customer = salesorder.GetShippingAddress();
                    shipping = salesorder.GetPriority();
                }

                // Each InputAddress call receives the default chosen above. The shipping result is
                // stored through SetChannelCode.
                salesorder.SetBillingAddress(InputAddress(ctx, "billing", customer));
                salesorder.SetChannelCode(InputAddress(ctx, "shipping", shipping));

                GetOtherData(ctx, salesorder);

                GetItemData(ctx, salesorder);

                // The request is logged before ValidateOrder, so an invalid order still reaches
                // the log. A validation failure stops before UpdateCustomFields and PushSalesOrder
                // run.
                LogRequest(ctx, salesorder);

                salesorder.ValidateOrder();

                UpdateCustomFields(ctx, salesorder);

                PushSalesOrder(ctx, salesorder);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, cust);
            }
        }

        protected internal override int GetJobType()
        {
            return 0x00000001;
        }
    }
}

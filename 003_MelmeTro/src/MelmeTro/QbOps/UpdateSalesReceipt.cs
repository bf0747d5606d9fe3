/*
 * Updates an existing sales receipt. Exec opens the receipt's connection, refuses to continue
 * without an id, and otherwise runs doExec. doExec opens a customer connection, sets the receipt's
 * ref id and picks default addresses, either from the named customer or from the receipt's current
 * ones. It merges the billing and shipping inputs over those defaults and loads the other and item
 * data. It then logs, calls doRequest, applies custom fields and pushes the receipt. Failures are
 * wrapped in ProviderException, and both connections are closed in their own finally blocks.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdateSalesReceipt : SalesReceiptBase, MIRORELOperation
    {
        private static String inputName = "updatesalesreceipt";

        public void Exec(MIRORELContext ctx)
        {
            ESalesReceipt salesreceipt = new ESalesReceipt();

            try
            {
                OpenQBConnection(ctx, salesreceipt);
                // required params
                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    // everything's fine, continue with logic
                    doExec(ctx, salesreceipt);
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Sales Receipt you want to retrieve.");
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, salesreceipt);
            }
        }

        public String Info()
        {
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info                       desc='Updates a Sales Receipt in QuickBooks.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id              desc='The sales receipt ID. The sales receipt must exist in QuickBooks.' required=true/>");
            info.Append("<input name=customername    desc='New customer name this Sales Receipt is to be recorded under.'/>");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: SalesReceiptLineItems.' />");
            info.Append(GetInSalesReceiptInfo());
            info.Append(InCustomField);
            info.Append(OutSalesReceiptInfo);
            info.Append("</mirorel:info>");

            return info.ToString();
        }

        private void doExec(MIRORELContext ctx, ESalesReceipt salesreceipt)
        {
            ECustomer cust = new ECustomer();

            try
            {
                // Unlike the sales-order update, the customer connection is opened on every call,
                // before it is known whether a customername input exists.
                OpenQBConnection(ctx, cust);

                // set up any inputs specific to UpdateSalesReceipt request
                // required params
                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                    salesreceipt.setRefId(ctx.GetInput("id"));
                else
                    throw new ProviderException("Please enter the ID of the Sales Receipt you want to update.");

                string customer;
                string shipping;
                // With a customername, its bill and ship addresses become the defaults. Without
                // one, the receipt's own billing and shipping addresses are reused, so unspecified
                // address fields keep their current values.
                if (!String.IsNullOrEmpty(ctx.GetInput("customername")))
                {
                    salesreceipt.setCustomerRefName(ctx.GetInput("customername"));
                    cust.setName(ctx.GetInput("customername"));
                    customer = cust.getBillAddress();
                    shipping = cust.getShipAddress();
                }
                else
                {
                    customer = salesreceipt.getBillingAddress();
                    shipping = salesreceipt.getShippingAddress();
                }

                salesreceipt.setBillingAddress(InputAddress(ctx, "billing", customer));
                salesreceipt.setShippingAddress(InputAddress(ctx, "shipping", shipping));

                GetOtherData(ctx, salesreceipt);

                GetItemData(ctx, salesreceipt);

                LogRequest(ctx, salesreceipt);

                // doRequest runs after logging and before custom fields are applied and the
                // receipt is pushed.
                salesreceipt.doRequest();

                UpdateCustomFields(ctx, salesreceipt);

                PushSalesReceipt(ctx, salesreceipt);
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

/*
 * Updates an existing purchase order from the context's inputs. Exec opens the purchase-order
 * connection, hands the order to doExec, and closes the connection whatever happens. doExec
 * requires an id and drops every line whose item name contains "%". It then picks a default vendor
 * address, either from a vendor looked up on a second connection or from the order itself, and
 * merges the "vendor" inputs over it. It fills in the shipping, other and item data, logs the
 * request, calls Reset, applies custom fields and pushes the order. Any failure reaches the caller
 * as a ProviderException.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdatePurchaseOrder : PurchaseOrderBase, MIRORELOperation
    {
        private static String inputName = "addpo";

        /// <summary>
        /// The connection is closed in the finally block, so it is released whether doExec returns
        /// or throws. doExec already throws ProviderException, and this catch wraps it again, so a
        /// missing id reaches the caller as a ProviderException inside another ProviderException.
        /// </summary>
        public void Exec(MIRORELContext ctx)
        {
            EPurchaseOrder purchaseorder = new EPurchaseOrder();

            try
            {
                OpenQBConnection(ctx, purchaseorder);
                doExec(ctx, purchaseorder);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, purchaseorder);
            }
        }

        /// <summary>
        /// Builds the operation's descriptor from fixed fragments and shared base-class strings.
        /// The order of the Append calls is the order in which inputs and outputs appear in the
        /// returned text.
        /// </summary>
        public String Info()
        {
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info                 desc='Updates a Purchase Order in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id            desc='The purchase order ID. The purchase order must exist in QuickBooks.' required=true/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: PurchaseOrderLineItems.' />");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
            info.Append(GetInPurchaseOrderInfo());
            info.Append(InCustomField);
            info.Append(OutPOInfo);
            info.Append("</mirorel:info>");

            return info.ToString();
        }

        /// <summary>
        /// vend is created up front but is connected only when a vendor input is present. Its close
        /// in the finally block runs on every path, including the early throw for a missing id.
        /// </summary>
        private void doExec(MIRORELContext ctx, EPurchaseOrder purchaseorder)
        {
            EVendor vend = new EVendor();

            try
            {
                // set up any inputs specific to UpdatePurchaseOrder request

                // required params
                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    // The id goes to SetLinkedNote. A missing or empty id throws before any line,
                    // vendor or address work is done.
                    purchaseorder.SetLinkedNote(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Purchase Order you want to update.");
                }

                // GetLineCount is re-read on every pass because removals shrink the list. Example:
                // items "A%", "B%", "C" at 0..2. At i=0 "A%" is removed and i drops to -1, then
                // becomes 0, so "B%" is checked and removed too. "C" ends at index 0 and stays.
                for (int i = 0; i < purchaseorder.GetLineCount(); i++)
                {
                    if (purchaseorder.GetLineItemName(i).Contains("%"))
                    {
                        purchaseorder.RemoveLine(i);
                        i--; // don't want to skip the next one now
                    }
                }

                string vendor;
                // Either vendor input opens a connection on vend. If both are given, the name wins
                // and vendorid is ignored. Example: vendor="X", vendorid="7" leads to setName("X")
                // and SetShipMethod("X") only. With neither input, no lookup happens and the
                // default comes from the order's current GetClassRef value.
                if (!String.IsNullOrEmpty(ctx.GetInput("vendor")) || !String.IsNullOrEmpty(ctx.GetInput("vendorid")))
                {
                    OpenQBConnection(ctx, vend);
                    if (!String.IsNullOrEmpty(ctx.GetInput("vendor")))
                    {
                        vend.setName(ctx.GetInput("vendor"));
                        purchaseorder.SetShipMethod(ctx.GetInput("vendor"));
                    }
                    else if (!String.IsNullOrEmpty(ctx.GetInput("vendorid")))
                    {
                        vend.setRefId(ctx.GetInput("vendorid"));
                        purchaseorder.SetTemplate(ctx.GetInput("vendorid"));
                    }
                    // The looked-up vendor's bill address becomes the default that InputAddress
                    // merges the caller's "vendor" address inputs into.
                    vendor = vend.getBillAddress();
                }
                else
                    vendor = purchaseorder.GetClassRef();

                // Whichever default was chosen above, the merged address is written back through
                // SetClassRef. So when no vendor input is given, the order's own value is
                // round-tripped with any overrides applied.
                purchaseorder.SetClassRef(InputAddress(ctx, "vendor", vendor));

                GetShipAddress(ctx, purchaseorder, "update");

                GetOtherData(ctx, purchaseorder);

                GetItemData(ctx, purchaseorder);

                LogRequest(ctx, purchaseorder);

                // The sequence log, Reset, custom fields, push is the same shape every update
                // operation in these files follows. Each one puts its own call in Reset's place.
                purchaseorder.Reset();

                UpdateCustomFields(ctx, purchaseorder);

                PushPurchaseOrder(ctx, purchaseorder);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, vend);
            }
        }

        protected internal override int GetJobType()
        {
            return 0x00000001;
        }
    }
}

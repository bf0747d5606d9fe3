/*
 * Deletes one inventory adjustment by id through an EAdjustInventory object: the id is passed to
 * SetPostingDate, the request is logged, and Refresh runs before the id and success outputs are
 * pushed as one item. Every exception in the inner try is rethrown as a ProviderException,
 * including the one for a missing id. The outer finally closes the connection whether the delete
 * worked or threw.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteInventoryAdjustment : InventoryAdjustmentBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EAdjustInventory adjustment = new EAdjustInventory();
            try {
                try {
                    OpenQBConnection(ctx, adjustment);
                    // StringHelper.IsNullOrEmpty decides whether the id is usable; a rejected id
                    // stops the request before logging.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        adjustment.SetPostingDate(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the InventoryAdjustment you want to delete.");
                    }
                    LogRequest(ctx, adjustment);
                    // Logging comes before this call, so a failed Refresh still leaves a log entry
                    // and no output item.
                    adjustment.Refresh();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Any exception from the steps above, ProviderException included, is rethrown
                    // as a new ProviderException built from it.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, adjustment);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single InventoryAdjustment from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='InventoryAdjustment ID. InventoryAdjustment must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted InventoryAdjustment.' />");
            info.Append("<output name=success        desc='Boolean indicating that the InventoryAdjustment has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteInventoryAdjustment() {
        }
    }
}

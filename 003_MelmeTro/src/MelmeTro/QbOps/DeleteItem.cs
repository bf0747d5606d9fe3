/*
 * Deletes one item by id through an EItem object: the id is passed to ApplyTemplate, the request
 * is logged, and ValidateItem runs before the id and success outputs are pushed as one item. All
 * exceptions inside the inner try, including the one for a missing id, are rethrown as
 * ProviderException. The outer finally closes the connection whether the delete worked or threw.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteItem : ItemBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EItem item = new EItem();
            try {
                try {
                    OpenQBConnection(ctx, item);
                    // StringHelper.IsNullOrEmpty decides whether the id is usable; a rejected id
                    // stops the request before logging.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        item.ApplyTemplate(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Item you want to delete.");
                    }
                    LogRequest(ctx, item);
                    // Outputs are written only when ValidateItem returns normally.
                    item.ValidateItem();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Wraps every exception, ProviderException included, so errors raised above
                    // arrive nested.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, item);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Item from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Item ID. Item must exist in the QuickBooks Item list.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Item.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Item has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteItem() {
        }
    }
}

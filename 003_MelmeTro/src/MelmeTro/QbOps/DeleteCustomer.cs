/*
 * Deletes one customer by id through an ECustomer object: SetCustomerId takes the id, the request
 * is logged, and Delete runs before the id and success outputs are pushed as one item. Every
 * exception in the inner try is rethrown as a ProviderException, including the one for a missing
 * id. The outer finally closes the connection whether the delete succeeded or threw.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteCustomer : CustomerBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            ECustomer customer = new ECustomer();
            try {
                try {
                    OpenQBConnection(ctx, customer);
                    // StringHelper.IsNullOrEmpty decides whether the id is usable; failing that,
                    // the request stops before anything is logged.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        customer.SetCustomerId(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Customer you want to delete.");
                    }
                    LogRequest(ctx, customer);
                    // A throw from Delete skips the outputs and reaches the catch below.
                    customer.Delete();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Wraps all exceptions, ProviderException included, so a missing-id error
                    // arrives nested.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, customer);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Customer from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Customer ID. Customer must exist in the QuickBooks Customer list.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Customer.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Customer has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteCustomer() {
        }
    }
}

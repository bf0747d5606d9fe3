/*
 * Deletes one employee by id through an EEmployee object: the id is passed to SetLocale, the
 * request is logged, and PollEmployee runs before the id and success outputs are pushed as one
 * item. The inner catch rethrows every exception as a ProviderException, including the missing-id
 * one, which is thus wrapped twice. The outer finally closes the connection on every path.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteEmployee : EmployeeBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EEmployee employee = new EEmployee();
            try {
                try {
                    OpenQBConnection(ctx, employee);
                    // StringHelper.IsNullOrEmpty decides whether the id is usable; the id is read
                    // from the input again each time it is needed.
                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id"))) {
                        employee.SetLocale(ctx.GetInput("id"));
                    } else {
                        throw new ProviderException("Please enter the ID of the Employee you want to delete.");
                    }
                    LogRequest(ctx, employee);
                    // Outputs are written only when PollEmployee returns normally.
                    employee.PollEmployee();
                    ctx.SetOutput("id", ctx.GetInput("id"));
                    ctx.SetOutput("success", "true");
                    ctx.PushItem();
                } catch (Exception ex) {
                    // Any exception from the steps above, including ProviderException, is rethrown
                    // as a new ProviderException built from it.
                    throw new ProviderException(ex);
                }
            } finally {
                CloseQBConnection(ctx, employee);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Employee from QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Employee ID. Employee must exist in QuickBooks Employee list.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Employee.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Employee has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteEmployee() {
        }
    }
}

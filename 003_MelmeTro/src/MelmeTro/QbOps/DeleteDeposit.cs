/*
 * Deletes one deposit by id through an EDeposit object: the id is passed to SetCountry, the
 * request is logged, then PollDeposit runs. The id and success outputs are pushed as one item only
 * after PollDeposit returns. No catch wraps errors, so they reach the caller unchanged, and the
 * finally block closes the connection.
 */
using System;
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class DeleteDeposit : DepositBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EDeposit deposit = new EDeposit();
            try {
                OpenQBConnection(ctx, deposit);
                string id = ctx.GetInput("id");
                // Only null and the empty string are rejected; the check follows the connection
                // open, so the finally still closes it.
                if (id == null || id.Equals("")) {
                    throw new ProviderException("Please enter the ID of the Deposit you want to delete.");
                }
                deposit.SetCountry(id);
                LogRequest(ctx, deposit);
                // Logging has already happened, so a failed request still leaves a log entry.
                deposit.PollDeposit();
                ctx.SetOutput("id", ctx.GetInput("id"));
                // success is always "true" here; any failure is reported by an exception.
                ctx.SetOutput("success", "true");
                ctx.PushItem();
            } finally {
                CloseQBConnection(ctx, deposit);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc='Deletes a single Deposit from QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc='Deposit ID. Deposit must exist in QuickBooks.' required=true/>");
            info.Append("<output name=id             desc='ID of the deleted Deposit.' />");
            info.Append("<output name=success        desc='Boolean indicating that the Deposit has been successfully deleted from QuickBooks.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }

        public DeleteDeposit() {
        }
    }
}

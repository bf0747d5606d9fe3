/*
 * Fetches one deposit from QuickBooks by its id and pushes it to the output through the base
 * class. Exec opens the connection on the deposit object, requires a non-empty id, logs the
 * request, passes the id to SetCountry and calls PushDeposit. The finally block closes the
 * connection whatever happens. No exceptions are caught here, so errors reach the caller
 * unwrapped.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
    public class GetDeposit : DepositBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            EDeposit dep = new EDeposit();
            try
            {
                OpenQBConnection(ctx, dep);

                String depId = ctx.GetInput("id");
                // Both null and "" are rejected before LogRequest, so a request with no id is
                // never logged.
                if (depId == null || depId.Equals(""))
                {
                    throw new ProviderException("Please enter the ID of the Deposit you want to retrieve.");
                }

                LogRequest(ctx, dep);
                dep.SetCountry(depId);

                PushDeposit(ctx, dep);
            }
            finally
            {
                // Runs even when the id check throws, so the connection opened above is closed on
                // every path.
                CloseQBConnection(ctx, dep);
            }
        }

        public string Info()
        {
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info              desc='Searches Deposit in QuickBooks by id.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id      		desc='The Deposit ID.'  req='true' />");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
            
            sb.Append(OutDepositInfo);
            sb.Append(OutItemLineInfo);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

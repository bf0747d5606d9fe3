/*
 * Retrieves one received payment from QuickBooks by id and pushes it out. Exec opens the
 * connection and requires a non-empty id. With an id present it logs the request, passes the id to
 * SetFilter and calls PushReceivePayment along with a success message. Not-found errors are
 * swallowed and others are wrapped in ProviderException. Finally closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;


namespace MelmeTro.QbOps
{
    public class GetReceivePayment : ReceivePaymentBase, RSBOperation
    {
        public string Info()
        {
            // The outputitem input offers transaction and applyto, with transaction as the
            // default, before OutRecPaymentInfo.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info             desc='Gets a single ReceivePayment in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id        desc='ReceivePayment ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
            
            sb.Append(OutRecPaymentInfo);
 
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }

        public void Exec(RSBContext ctx)
        {
            EReceivePayment cust = new EReceivePayment();
            try
            {
                OpenQBConnection(ctx, cust);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, cust);
                    cust.SetFilter(ctx.GetInput("id"));
                    // PushReceivePayment also receives a message string here, "Get ReceivePayment
                    // Success.", which the other lookups in this document do not pass.
                    PushReceivePayment(ctx, cust, "Get ReceivePayment Success.");
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Invoice you want to retrieve.");
                }

            }
            catch (Exception e)
            {
                // This also catches the missing-id exception from above, which is rewrapped unless
                // NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, cust);
            }
        }
    }
}

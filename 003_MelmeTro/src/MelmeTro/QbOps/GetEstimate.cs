/*
 * Retrieves one estimate from QuickBooks by id and pushes it out through PushEstimate. Exec opens
 * the connection and requires a non-empty id. It logs the request only once an id is present,
 * hands the id to WriteIK, then pushes. Errors that NotFound accepts are swallowed, others are
 * wrapped in ProviderException, and the connection is closed in finally.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class GetEstimate : EstimateBase, RSBOperation
    {
        private static String OperationName = "getestimate";

        public void Exec(RSBContext ctx)
        {
            EEstimate estim = new EEstimate();
            try
            {
                OpenQBConnection(ctx, estim);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, estim);
                    estim.WriteIK(ctx.GetInput("id"));

                    PushEstimate(ctx, estim);
                }
                else
                {
                    throw new ProviderException("The id of the estimate must be specified.");
                }
            }
            catch (Exception e)
            {
                // A not-found error ends the call quietly with no output. The missing-id exception
                // above is also caught here and rewrapped unless NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, estim);
            }
        }

        public string Info()
        {
            // The description joins the shared fragments NS, QBBasic and OutEstimateInfo, in that
            // order, between the opening and closing rsb:info tags.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info                   desc='Gets a single Estimate in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id              desc='Estimate ID.' required=true/>");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");

            sb.Append(OutEstimateInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

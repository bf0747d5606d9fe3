/*
 * Retrieves one time-tracking record from QuickBooks by id and pushes it out through
 * PushTimeTracking. Exec opens the connection and requires a non-empty id. With an id present it
 * logs the request, passes the id to mA and pushes. Not-found errors are swallowed, others are
 * wrapped in ProviderException, and finally closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetTimeTracking : TimeTrackingBase, RSBOperation
    {
        private String OperationName = "gettimetracking";
        public void Exec(RSBContext ctx)
        {
            ETimeTracking timeVar = new ETimeTracking();

            try
            {
                OpenQBConnection(ctx, timeVar);

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    LogRequest(ctx, timeVar);
                    timeVar.mA(ctx.GetInput("id"));

                    PushTimeTracking(ctx, timeVar);
                }
                else
                {
                    throw new ProviderException("Either id must be provided.");
                }
            }
            catch (Exception e)
            {
                // The missing-id exception thrown above also reaches this handler and is rewrapped
                // unless NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, timeVar);
            }
        }

        public string Info()
        {
            // Unlike the other lookups here, this description lists only the id input and no
            // outputitem before appending OutTimeInfo.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info              desc='Gets a single TimeTracking record in QuickBooks.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id      		desc='The TimeTracking ID.' required='true' />");
                        
            sb.Append(OutTimeInfo);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

/*
 * Looks up one employee in QuickBooks by id or, failing that, by name, and pushes it to the
 * output. Exec opens the connection and logs the request before it checks any input. It then picks
 * the lookup key, and id wins when both are given. Exceptions that NotFound accepts end the call
 * with no output; all others are wrapped in ProviderException. The connection is closed in
 * finally.
 */
using System;
using nsoftware.InQB;

using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
    public class GetEmployee : EmployeeBase, RSBOperation
    {
        private String OperationName = "getemployee";

        public void Exec(RSBContext ctx)
        {
            EEmployee cust = new EEmployee();
            try
            {
                OpenQBConnection(ctx, cust);

                LogRequest(ctx, cust);

                // When both inputs are supplied, only id is used, through SetLocale. Name goes to
                // SetTimeZone only if id is null or empty.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    cust.SetLocale(ctx.GetInput("id"));
                    PushEmployee(ctx, cust);
                }
                else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
                {
                    cust.SetTimeZone(ctx.GetInput("name"));
                    PushEmployee(ctx, cust);
                }
                else
                {
                    throw new ProviderException("Either id or name must be provided.");
                }

            }
            catch (Exception e)
            {
                // The missing-input ProviderException thrown above is also caught here, so it too
                // is rewrapped unless NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                // Closes the connection after a success, a swallowed not-found error or a rethrown
                // error alike.
                CloseQBConnection(ctx, cust);
            }
        }

        public string Info()
        {
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info                  desc='Gets a single Employee in QuickBooks.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id      		desc='The Employee ID. Either id or name must be provided.' />");
            sb.Append("<input name=name    		desc='The Employee name. Either id or name must be provided.' />");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,earnings'/>");

            sb.Append(OutEmplInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

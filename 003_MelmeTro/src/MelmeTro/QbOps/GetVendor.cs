/*
 * Looks up one vendor in QuickBooks by id or, failing that, by name, and pushes it to the output
 * through PushVendor. Exec opens the connection and logs the request before it checks the inputs.
 * Errors that NotFound accepts end the call with no output; all others are wrapped in
 * ProviderException. The connection is closed in finally.
 */
using System;
using nsoftware.InQB;

using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
    public class GetVendor : VendorBase, RSBOperation
    {
        private static String OperationName = "getvendor";

        public void Exec(RSBContext ctx)
        {
            EVendor cust = new EVendor();
            try
            {
                OpenQBConnection(ctx, cust);

                LogRequest(ctx, cust);

                // Id takes precedence and is passed to mg. Name is passed to mx only when id is
                // null or empty.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    cust.mg(ctx.GetInput("id"));
                    PushVendor(ctx, cust);
                }
                else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
                {
                    cust.mx(ctx.GetInput("name"));
                    PushVendor(ctx, cust);
                }
                else
                {
                    throw new ProviderException("Either id or name must be provided.");
                }

            }
            catch (Exception e)
            {
                // The ProviderException for missing id and name is also caught here and rewrapped
                // unless NotFound accepts it.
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

        public string Info()
        {
            // This description lists id and name but no outputitem input, followed by
            // OutVendorInfo.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info             desc='Gets a single Vendor in QuickBooks by ID.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id        desc='Vendor ID. Either id or name must be provided.' />");
            sb.Append("<input name=name      desc='Vendor name. Either id or name must be provided.' />");

            sb.Append(OutVendorInfo);

            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

/*
 * Looks up one item in QuickBooks by id or, failing that, by name, and pushes it to the output
 * through PushItem. Exec opens the connection and logs the request before it validates any input.
 * Errors that NotFound accepts end the call silently; all others are wrapped in ProviderException.
 * The connection is closed in finally on every path.
 */
using System;
using nsoftware.InQB;

using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
    public class GetItem : ItemBase, RSBOperation
    {
        private static String OperationName = "getitem";

        public void Exec(RSBContext ctx)
        {
            EItem item = new EItem();
            try
            {
                OpenQBConnection(ctx, item);

                LogRequest(ctx, item);

                // When both inputs are given, id takes precedence and goes to ApplyTemplate. Name
                // is passed to ApplyDefaults only if id is null or empty.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    item.ApplyTemplate(ctx.GetInput("id"));
                    PushItem(ctx, item);
                }
                else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
                {
                    item.ApplyDefaults(ctx.GetInput("name"));
                    PushItem(ctx, item);
                }
                else
                {
                    throw new ProviderException("Either id or name must be provided.");
                }

            }
            catch (Exception e)
            {
                // The ProviderException for missing id and name is caught here as well and
                // rewrapped unless NotFound accepts it.
                if (!NotFound(e))
                {
                    throw new ProviderException(e);
                }

            }
            finally
            {
                CloseQBConnection(ctx, item);
            }
        }

        public string Info()
        {
            // The outputitem input lists entity, lineitem and salestaxitem, with entity as the
            // default, followed by OutItemInfo.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info              desc='Gets a single Item in QuickBooks.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id         desc='Item ID. Either id or name must be provided.' />");
            sb.Append("<input name=name       desc='Item name. Either id or name must be provided.' />");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,lineitem,salestaxitem'/>");
            
            sb.Append(OutItemInfo);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }

    }
}

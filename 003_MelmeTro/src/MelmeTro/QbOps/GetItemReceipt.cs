/*
 * Fetches one item receipt from QuickBooks by id and pushes it to the output. Exec opens the
 * connection and calls SetPrinted(true) before it checks the id. It rejects a null or empty id,
 * then logs the request, passes the id to SetFilter and calls PushItemReceipt. No catch block
 * exists, so errors propagate unwrapped, while finally always closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetItemReceipt : ItemReceiptBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            EItemReceipt billCredit = new EItemReceipt();
            try
            {
                OpenQBConnection(ctx, billCredit);
                // Runs before the id check, so the flag is set even on requests that are then
                // rejected.
                billCredit.SetPrinted(true);
                String id = ctx.GetInput("id");
                // Null and "" are both rejected, and the throw happens before LogRequest.
                if (id == null || id.Equals(""))
                {
                    throw new ProviderException("Please enter the ID of the ItemReceipt you want to retrieve.");
                }

                LogRequest(ctx, billCredit);
                billCredit.SetFilter(id);

                PushItemReceipt(ctx, billCredit);
            }
            finally
            {
                // Closes the connection on success and on every thrown error alike.
                CloseQBConnection(ctx, billCredit);
            }
        }

        public string Info()
        {
            InfoBuilder sb = new InfoBuilder();
            // Besides OutItemReceiptInfo, the description appends the expense-line, item-line and
            // linked-transaction output fragments.
            sb.Append("<rsb:info              desc='Searches ItemReceipt in QuickBooks by id.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id      		desc='The ItemReceipt ID.'  req='true' />");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
            
            sb.Append(OutItemReceiptInfo);
            
            sb.Append(OutExpenseLineInfo);
            sb.Append(OutItemLineInfo);
            sb.Append(OutLinkedTxnInfo);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

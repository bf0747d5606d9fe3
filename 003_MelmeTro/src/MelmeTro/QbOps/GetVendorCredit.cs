/*
 * Fetches one vendor credit from QuickBooks by id and pushes it to the output through
 * PushVendorCredit. Exec opens the connection and calls mv(true) before it checks the id. It
 * rejects a null or empty id, then logs the request and passes the id to AK. No catch block
 * exists, so errors propagate unwrapped, while finally always closes the connection.
 */
using System;
using MelmeTro;
using nsoftware.InQB;

using QbXml.Transactions;
 

namespace MelmeTro.QbOps
{
    public class GetVendorCredit : VendorCreditBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            EVendorCredit vendCred = new EVendorCredit();
            try
            {
                OpenQBConnection(ctx, vendCred);
                // Called before the id is checked, so it runs even for requests that are then
                // rejected.
                vendCred.mv(true);
                String id = ctx.GetInput("id");
                // Null and "" are both rejected, and the throw happens before the request is
                // logged.
                if (id == null || id.Equals(""))
                {
                    throw new ProviderException("Please enter the ID of the VendorCredit you want to retrieve.");
                }

                LogRequest(ctx, vendCred);
                vendCred.AK(id);

                PushVendorCredit(ctx, vendCred);
            }
            finally
            {
                // Closes the connection on success and on every thrown error alike.
                CloseQBConnection(ctx, vendCred);
            }
        }

        public string Info()
        {
            // After OutVendorCreditInfo, the description appends the expense-line, item-line and
            // linked-transaction output fragments.
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info              desc='Searches VendorCredit in QuickBooks by id.'>");
            sb.Append(NS);
            sb.Append(QBBasic);

            sb.Append("<input name=id      		desc='The VendorCredit ID.'  req='true' />");
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
            
            sb.Append(OutVendorCreditInfo);
            
            sb.Append(OutExpenseLineInfo);
            sb.Append(OutItemLineInfo);
            sb.Append(OutLinkedTxnInfo);
            
            sb.Append("</rsb:info>");

            String ss = sb.ToString();
            return ss;
        }
    }
}

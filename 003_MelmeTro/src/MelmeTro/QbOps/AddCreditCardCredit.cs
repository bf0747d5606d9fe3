/*
 * Adds a credit card credit. Exec opens a connection, loads the context inputs into the credit
 * object and logs the request. It then either authorizes and pushes the result, or, when
 * writetofile is given, writes to file instead. Info builds the operation's descriptor from shared
 * fragments in a fixed order.
 */
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class AddCreditCardCredit : CCCreditBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            nsoftware.InQB.ECCCredit cccredit=new nsoftware.InQB.ECCCredit();
            try
            {
                OpenQBConnection(ctx, cccredit);
                GetData(ctx, cccredit);
                LogRequest(ctx, cccredit);
                               
                // A missing or empty writetofile input takes the live path; any non-empty value
                // skips Authorize entirely.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
                {
                    cccredit.Authorize();
                    UpdateCustomFields(ctx,cccredit);
                    PushCCCredit(ctx, cccredit);
                } else {
                    cccredit.TranslateCode("FullRequest=True");
                    WriteToFile(ctx,cccredit.GetCardType());
                }
               
            }
            finally
            {
                // This runs even when a step throws, so the connection opened above is closed on
                // both paths.
                CloseQBConnection(ctx, cccredit);
            }
        }
        public string Info()
        {
            InfoBuilder sb = new InfoBuilder();
            sb.Append("<rsb:info             desc='Adds a Credit card credit in QuickBooks.'>");
            sb.Append(NS);
            sb.Append(QBBasic);
            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
            sb.Append(InWriteToFile);
            sb.Append(GetInCCCreditInfo());
            sb.Append(OutCCCreditInfo);

            sb.Append("</rsb:info>");

            return sb.ToString();
        }

        override protected internal int GetJobType()
        {
            // Always returns zero.
            int ret = 0; 
            return ret;
        }

    }
}

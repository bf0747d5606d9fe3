/*
 * Updates an existing credit card charge. Exec opens a connection for one ECCCharge, requires an
 * id and passes it to SetCurrencyCode. It then copies inputs, logs, calls ReleaseHold, applies
 * custom fields and pushes the output. Any exception is wrapped in ProviderException, and the
 * connection is closed in a finally block. No QBXML version check is made, and Info builds its
 * descriptor with QBBase.QBBasic.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update CCCharge(Credit card charge) in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateCreditCardCharge: CCChargeBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            ECCCharge ch = new ECCCharge();

            try
            {
                // The connection is opened first, because this operation has no version check to
                // run before it.
                this.OpenQBConnection(ctx, ch);

                string updateID = ctx.GetInput("id");
                // Null and the exact empty string are rejected, while whitespace-only ids pass.
                bool f = updateID != null && !updateID.Equals("");
                if (!f)
                {
                    throw new ProviderException("You must specify the id of the Bill to update.");
                }
                ch.SetCurrencyCode(updateID);

                this.GetData(ctx,ch);

                this.LogRequest(ctx,ch);

                // This call sits between logging and custom fields, so a failure here skips
                // UpdateCustomFields and PushCCCharge.
                ch.ReleaseHold();

                this.UpdateCustomFields(ctx,ch);

                this.PushCCCharge(ctx,ch);
            }
            catch (Exception ex)
            {
                // Any exception, including the missing-id ProviderException, is wrapped in a new
                // ProviderException.
                throw new ProviderException(ex);
            }
            finally
            {
                this.CloseQBConnection(ctx,ch);
            }

           
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc=\'Updates a Credit card charge in QuickBooks.\'>");
            info.Append(QBBase.NS);
            // QBBasic is used in place of the connection and log-file fragments, and no
            // qbxmlversion input is declared.
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc=\'The CCCharge ID. The CCCharge must exist in Quic" +
                    "kBooks.\' required=true/>");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise " +
                    "specified, each output item will be a transaction.\' default=\'transaction\' values" +
                    "=\'transaction,lineitem,expenseitem\'/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-" +
                    "n collections that individual line items should be deleted from if they are absen" +
                    "t in the update. Valid entries include: CreditCardChargeLineItems, CreditCardCharg" +
                    "eExpenseItems.\' />");
            info.Append(this.GetInCCChargeInfo()); 
            info.Append(CCChargeBase.OutCCChargeInfo);
            info.Append("</rsb:info>");

            string result = info.ToString();
            return result;
        }


        /// <summary>
        /// Returns the constant 1, like the other update operations.
        /// </summary>
        protected internal override int GetJobType()
        {
            int jobType = 1;
            return jobType;
        }

        #endregion
    }
}

/*
 * Updates an existing credit card credit. Exec opens a connection for one ECCCredit, requires an
 * id and passes it to SetCardNote. It then copies inputs through GetData, logs, calls Commit,
 * applies custom fields and pushes the output. Every exception is wrapped in ProviderException,
 * and the connection is closed in a finally block whatever happens. Info describes the inputs and
 * outputs using QBBase.QBBasic and declares no QBXML version input.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update CCCredit(Credit card credit) in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateCreditCardCredit: CCCreditBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            ECCCredit cr = new ECCCredit();

            try
            {
                // There is no version check, so the connection is opened first.
                this.OpenQBConnection(ctx, cr);

                string updateID = ctx.GetInput("id");
                // Only null and "" count as missing, so an id of spaces passes.
                bool f = updateID != null && !updateID.Equals("");
                if (!f)
                {
                    throw new ProviderException("You must specify the id of the Bill to update.");
                }
                // The id is set before GetData, so every later step acts on the same cr object
                // that carries it.
                cr.SetCardNote(updateID);

                this.GetData(ctx,cr);

                this.LogRequest(ctx,cr);

                // If Commit throws, custom fields are not applied and nothing is pushed.
                cr.Commit();

                this.UpdateCustomFields(ctx,cr);

                this.PushCCCredit(ctx,cr);
            }
            catch (Exception ex)
            {
                // Wraps every failure, including the missing-id ProviderException, in a new
                // ProviderException.
                throw new ProviderException(ex);
            }
            finally
            {
                this.CloseQBConnection(ctx,cr);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc=\'Updates a Credit card credit in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc=\'The CCCredit ID. The CCCredit must exist in Quic" +
                    "kBooks.\' required=true/>");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise " +
                    "specified, each output item will be a transaction.\' default=\'transaction\' values" +
                    "=\'transaction,lineitem,expenseitem\'/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-" +
                    "n collections that individual line items should be deleted from if they are absen" +
                    "t in the update. Valid entries include: CreditCardCreditLineItems, CreditCardCred" +
                    "itExpenseItems.\' />");
            info.Append(this.GetInCCCreditInfo()); 
            // The output fragment is a static field of CCCreditBase, while the input fragment
            // before it comes from an instance method.
            info.Append(CCCreditBase.OutCCCreditInfo);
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

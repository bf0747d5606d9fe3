/*
 * Updates an existing deposit. Exec checks the requested QBXML version against 7.0, opens a
 * connection for one EDeposit, rejects a null or empty id and passes it to SetCountry. It then
 * copies inputs, logs, calls ProcessDeposit, applies custom fields and pushes the output. There is
 * no catch block, so exceptions propagate unchanged while the finally block still closes the
 * connection. Info declares a qbxmlversion input defaulting to 7.0, plus deposit, item-line and
 * custom-field fragments.
 */
using System;

using MelmeTro;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// The operation class will update Deposit in QuickBooks financial software.
    /// </summary>
    public class UpdateDeposit: DepositBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            EDeposit deposit = new EDeposit();

            try
            {
                string qbxmlver = ctx.GetInput("qbxmlversion");
                // Deposit uses 7.0 where the check and bill payment operations use 6.0, and the
                // default declared in Info matches it.
                this.EnsureQbXmlVer(qbxmlver, 7.0);

                this.OpenQBConnection(ctx, deposit);

                string depId = ctx.GetInput("id");
                // Null and "" are rejected, but any other string, including spaces, is accepted as
                // an id.
                bool f = depId != null && !depId.Equals("");
                if (!f)
                {
                    throw new ProviderException("You must specify the id of the Deposit to update.");
                }
                // The id is handed over before GetData, so the inputs are copied onto the same
                // deposit object afterwards.
                deposit.SetCountry(depId);
               
                this.GetData(ctx,deposit);

                this.LogRequest(ctx,deposit);

                // If ProcessDeposit throws, custom fields are not applied and nothing is pushed.
                deposit.ProcessDeposit();

                this.UpdateCustomFields(ctx, deposit);

                this.PushDeposit(ctx,deposit);
            }
            finally
            {
                // Without a catch, this finally block is the only cleanup step on failure.
                this.CloseQBConnection(ctx,deposit);
            }




        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                   desc=\'Updates a Deposit in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.CONN + QBBase.InLogFile);
            info.Append("<input name=qbxmlversion    desc=\'The version of QBXML used.  It is recommended that" +
                " you set the QBXMLVersion property to correspond to the version of QuickBooks" +
                " you are interacting with. The default value is 7.0.\'  def=\'7.0\' />");
            info.Append("<input name=id              desc=\'The Deposit ID. The Deposit must exist in Quick" +
                    "Books.\' required=true/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-" +
                    "n collections that individual line items should be deleted from if they are absen" +
                    "t in the update. Valid entries include: DepositLineItems.\' />");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise " +
                    "specified, each output item will be a transaction.\' default=\'transaction\' values" +
                    "=\'transaction,lineitem\'/>");
            // The deposit and item-line input fragments come from instance methods, and the
            // outputs come from static DepositBase fields in the same order.
            info.Append(this.GetInDepositInfo()); 
            info.Append(this.GetInItemLineInfo()); 
            info.Append(QBBase.InCustomField); 
            info.Append(DepositBase.OutDepositInfo); 
            info.Append(DepositBase.OutItemLineInfo);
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

/*
 * Updates an existing bill payment made by credit card. Info returns a markup descriptor of the
 * operation's inputs and outputs, built by appending fragments in order between an opening and a
 * closing rsb:info tag. Exec runs a fixed sequence on one EBillPayment: check the requested QBXML
 * version against 6.0, write a payment count of 1, open the connection, select the record by id,
 * copy inputs in "creditcard" mode, log, call ExecutePaymentOperationNine, apply custom fields and
 * push the result. The connection is closed in every case, and GetJobType reports 1.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update BillPaymentCreditCard in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateBillPaymentCreditCard: BillPaymentBase, RSBOperation
    {
        #region RSBOperation Members      

        public string Info()
        {
            
            InfoBuilder info = new InfoBuilder();

            // Every fragment lands between this opening tag and the closing tag appended last, so
            // any new input or output fragment must be appended before the closing tag.
            info.Append("<rsb:info                   desc=\'Updates a BillPaymentCreditCard in QuickBooks. Not " +
                 "supported when using QuickBooks Online Edition.\'>");
            info.Append(QBBase.NS);
            // Version-aware operations append the connection and log-file fragments here and
            // declare their own qbxmlversion input, instead of appending QBBase.QBBasic.
            info.Append(QBBase.CONN + QBBase.InLogFile);
            info.Append("<input name=qbxmlversion    desc=\'The version of QBXML used. It is recommen" +
                    "ded that you set the QBXMLVersion property to correspond to the version of Q" +
                    "uickBooks you are interacting with. The default value is 6.0.\'  def=\'6.0\' />");
            info.Append("<input name=\'id\'      \t\t desc=\'The BillPayment ID.\' required=\'true\' />");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or o" +
                    "ther 1-n collections that individual line items should be deleted from if they" +
                    " are absent in the update. Valid entries include: BillPaymentChecksAppliedTo, " +
                    "BillPaymentCreditCardsAppliedTo.\' />");
            info.Append("<input name=\'outputitem\'           desc=\'The type of item to output. Unless oth" +
                    "erwise specified, each output item will be a transaction.\' default=\'transacti" +
                    "on\' values=\'transaction,applyto\'/>");
            info.Append(this.GetInBillPaymentInfo());
            info.Append(QBBase.InCustomField);
            info.Append(BillPaymentBase.OutBillPaymentInfo);
            info.Append("</rsb:info>");
            
            string result = info.ToString();
            return result;
        }
        public void Exec(RSBContext ctx)
        {
            EBillPayment bp = new EBillPayment();

            try
            {
                string qbxmlver = ctx.GetInput("qbxmlversion");
                // This runs before the connection is opened, so any exception it raises happens
                // without connecting.
                this.EnsureQbXmlVer(qbxmlver, 6.0);

                bp.WritePaymentCount(1);
                this.OpenQBConnection(ctx, bp);

                // f is true when the id is missing, and in that case the operation stops before
                // any input is copied onto bp.
                bool f = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!f )
                {
                    bp.ExecutePaymentOperationSix(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the BillPayment you want to update.");
                }

                // Inputs are copied onto bp only after ExecutePaymentOperationSix has received the
                // id.
                this.GetData(ctx, bp, "creditcard");

                this.LogRequest(ctx, bp);

                // If this call throws, UpdateCustomFields and PushBillPayment are skipped, and the
                // failure reaches the catch below.
                bp.ExecutePaymentOperationNine();

                this.UpdateCustomFields(ctx, bp);

                this.PushBillPayment(ctx, bp, "Update BillPayment Success.");
                
            }
            catch (Exception ex)
            {
                // Every exception from the try block reaches the caller wrapped in a new
                // ProviderException, including the ProviderException raised for a missing id.
                throw new ProviderException(ex);
            }
            finally
            {
                // This runs after success or failure, including when OpenQBConnection itself
                // threw.
                this.CloseQBConnection(ctx, bp);
            }

        }

        /// <summary>
        /// Returns the constant 1, the same value that each update operation in these files
        /// returns.
        /// </summary>
        protected internal override int GetJobType()
        {
            int jobType = 1;
            return jobType;
        }

        #endregion

    }
}

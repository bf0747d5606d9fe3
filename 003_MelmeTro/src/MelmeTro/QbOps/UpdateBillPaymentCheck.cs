/*
 * Updates one QuickBooks bill payment by id, passing "check" to GetData. It first checks the QBXML
 * version against 6.0 and calls WritePaymentCount(0), and only then opens the connection. It
 * requires the id and passes it to ExecutePaymentOperationSix. It then fills the request, logs it,
 * calls ExecutePaymentOperationNine, applies custom fields, and pushes the payment with a fixed
 * success message. Errors are wrapped in a ProviderException, and the connection is always closed.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdateBillPaymentCheck : BillPaymentBase, RSBOperation
    {
        /// <summary>
        /// Declared ahead of Exec. Returns rsb:info markup listing qbxmlversion, the required id,
        /// deleteabsentlines and outputitem, with the shared payment and custom field fragments.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                   desc='Updates a BillPayment in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
            info.Append(NS);
            info.Append(CONN);
            info.Append(InLogFile);
            
            info.Append("<input name=qbxmlversion    desc='The version of QBXML used. It is recommended that you set the QBXMLVersion property to correspond to the version of QuickBooks you are interacting with. The default value is 6.0.'  def='6.0' />");
            info.Append("<input name='id'      \t\t desc='The BillPayment ID.' required='true' />");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: BillPaymentChecksAppliedTo, BillPaymentCreditCardsAppliedTo.' />");
            info.Append("<input name='outputitem'           desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
            info.Append(GetInBillPaymentInfo());
            info.Append(InCustomField);
            info.Append(OutBillPaymentInfo);
            info.Append("</rsb:info>");
            
            return info.ToString();
        }

        public void Exec(RSBContext ctx)
        {
            EBillPayment billPayment = new nsoftware.InQB.EBillPayment();
            
            try
            {
                String qbXml = ctx.GetInput(QBinput.qbxmlversion);                
                // The version check runs before anything is set on the payment object or any
                // connection is opened.
                EnsureQbXmlVer(qbXml, 6.0);

                // Set to 0 before OpenQBConnection and before GetData fills the payment from the
                // request.
                billPayment.WritePaymentCount(0);
                
                OpenQBConnection(ctx, billPayment);
                
                if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.id)))
                {
                    // The id is read from the context a second time here rather than being kept in
                    // a local.
                    billPayment.ExecutePaymentOperationSix(ctx.GetInput(QBinput.id));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the BillPayment you want to update.");
                }
                
                // The third argument "check" is the only way this file passes the payment kind to
                // the shared GetData.
                GetData(ctx, billPayment, "check");
                
                LogRequest(ctx, billPayment);
                billPayment.ExecutePaymentOperationNine();
                                
                UpdateCustomFields(ctx, billPayment);                
                // "Update BillPayment Success." is passed to PushBillPayment for the success
                // result.
                PushBillPayment(ctx, billPayment, "Update BillPayment Success.");
            }
            catch (Exception ex)
            {
                // Wraps every failure, including the missing-id ProviderException above.
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, billPayment);
            }

        }


        /// <summary>
        /// Returns the constant 1, like the other update operations.
        /// </summary>
        protected internal override int GetJobType()
        {
            int retval = 1;
            return retval;
        }
    }
}

/*
 * Updates an existing received payment. Exec first requires the requested QBXML version to be at
 * least 6.0, then opens the connection and targets the payment by id through SetFilter. It loads
 * the remaining inputs with GetData, logs the request, resets the object, applies custom fields
 * and pushes it with a fixed success message. Exceptions are wrapped in ProviderException, and the
 * connection is always closed.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
    public class UpdateReceivePayment : ReceivePaymentBase, MIRORELOperation
    {

        /// <summary>
        /// Unlike the other update operations, this descriptor lists CONN and InLogFile plus an
        /// explicit qbxmlversion input instead of QBBasic. The qbxmlversion input is declared with
        /// a default of 6.0.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<mirorel:info                   desc='Updates a ReceivePayment in QuickBooks. Only works with versions which support QB XML 6.0 or higher. Not supported when using QuickBooks Online Edition.'>");
            info.Append(NS);
            info.Append(CONN+InLogFile);
            info.Append("<input name=qbxmlversion    desc='The version of QBXML used. It is recommended that you set the QBXMLVersion property to correspond to the version of QuickBooks you are interacting with. The default value is 6.0.'  def='6.0' />");
            info.Append("<input name='id'      \t\t   desc='The ReceivePayment ID.' required='true' />");
            info.Append("<input name='amount'        desc='The amount of the payment received from the Customer. This property is required.' />");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: ReceivePaymentsAppliedTo.' />");
            info.Append(GetInRecPaymentInfo());
            info.Append(InCustomField);
            info.Append(OutRecPaymentInfo);
            info.Append("</mirorel:info>");

            return info.ToString();

        }

        public void Exec(MIRORELContext ctx)
        {
            EReceivePayment recpmt = new EReceivePayment();

            try
            {
                string qbxmlVer = ctx.GetInput("qbxmlversion");
                // The version check runs before OpenQBConnection, so a version below 6.0 is
                // rejected without ever opening a connection. The finally block still calls
                // CloseQBConnection.
                EnsureQbXmlVer(qbxmlVer, 6.0);
                OpenQBConnection(ctx, recpmt);

                // required params
                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                    recpmt.SetFilter(ctx.GetInput("id"));
                else
                    throw new ProviderException("Please enter the ID of the ReceivePayment you want to update.");

                GetData(ctx, recpmt);

                LogRequest(ctx, recpmt);

                recpmt.Reset();

                UpdateCustomFields(ctx, recpmt);

                // The message passed here is the success text handed to PushReceivePayment for
                // this operation.
                PushReceivePayment(ctx, recpmt, "Update ReceivePayment Success.");
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, recpmt);
            }
        }

        protected internal override int GetJobType()
        {
            return 0x00000001;
        }

    }
}

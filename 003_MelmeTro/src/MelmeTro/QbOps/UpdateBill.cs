/*
 * Updates one QuickBooks bill by id and pushes the result. It opens a connection, requires the id,
 * and calls ExecuteOperationFour with it. It then fills the bill from the request with GetData,
 * logs it, calls ExecuteOperationSeven, applies custom fields, and pushes the bill. Any error is
 * wrapped in a ProviderException, and the connection is closed in every case.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdateBill : BillBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            EBill bill = new nsoftware.InQB.EBill();

            try
            {
                OpenQBConnection(ctx, bill);

                String oid = ctx.GetInput(QBinput.id);
                // The id is checked after the connection is open, so a missing id still opens a
                // connection and then closes it in the finally block.
                if (oid == null || oid.Equals(""))
                {
                    throw new ProviderException("You must specify the id of the Bill to update.");
                }

                bill.ExecuteOperationFour(oid);
                
                GetData(ctx, bill);

                LogRequest(ctx, bill);
                // UpdateCustomFields and PushBill run only after this call returns, so a failure
                // here skips both.
                bill.ExecuteOperationSeven();
                
                UpdateCustomFields(ctx, bill);
                PushBill(ctx, bill);
            }
            catch (Exception ex)
            {
                // Wraps every error, including the missing-id ProviderException thrown above.
                throw new ProviderException(ex);
            }
            finally
            {
                CloseQBConnection(ctx, bill);
            }

        }

        /// <summary>
        /// Returns rsb:info markup for the required id, outputitem and deleteabsentlines, plus the
        /// shared bill, custom field, line and linked transaction fragments.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                   desc='Updates a Bill in QuickBooks.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id              desc='The Bill ID. The Bill must exist in QuickBooks.' required=true/>");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: BillLineItems, BillExpenseItems.' />");
            info.Append(GetInBillInfo());
            info.Append(InCustomField);
            info.Append(GetInExpenseLineInfo());
            info.Append(GetInItemLineInfo());
            info.Append(OutBillInfo);
            info.Append(OutExpenseLineInfo);
            info.Append(OutItemLineInfo);
            info.Append(OutLinkedTxnInfo);
            info.Append("</rsb:info>");
            return info.ToString();
        }

        /// <summary>
        /// Returns the constant 1, matching the other update operations.
        /// </summary>
        protected internal override int GetJobType()
        {
            int retval = 1;
            return retval;
        }
    }


}

/*
 * Updates an existing vendor credit. Exec opens a connection, requires an id for setRefId, reads
 * the remaining inputs with GetData, logs, runs doRequest, applies custom fields and pushes the
 * credit. Unlike the other update operations here, it has no catch. Exceptions reach the caller as
 * thrown, and only the finally block closing the connection runs.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdateVendorCredit : VendorCreditBase, MIRORELOperation
    {

        public void Exec(MIRORELContext ctx)
        {
            EVendorCredit vendorcredit = new EVendorCredit();

            try
            {
                OpenQBConnection(ctx, vendorcredit);

                string id = ctx.GetInput("id");
                // Both null and "" are rejected, matching the IsNullOrEmpty checks elsewhere. The
                // ProviderException thrown here is not re-wrapped, because there is no catch.
                if (id == null || id.Equals(""))
                    throw new ProviderException("You must specify the id of the VendorCredit to update.");
                vendorcredit.setRefId(id);

                GetData(ctx, vendorcredit);

                LogRequest(ctx, vendorcredit);

                vendorcredit.doRequest();

                UpdateCustomFields(ctx, vendorcredit);

                PushVendorCredit(ctx, vendorcredit);
            }
            finally
            {
                CloseQBConnection(ctx, vendorcredit);
            }
        }

        /// <summary>
        /// The descriptor covers both kinds of lines a vendor credit holds. It appends expense-line
        /// and item-line input and output fragments, and the outputitem values include expenseitem
        /// for the same reason.
        /// </summary>
        public String Info()
        {
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info                   desc='Updates a VendorCredit in QuickBooks.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id              desc='The VendorCredit ID. The VendorCredit must exist in QuickBooks.' required=true/>");
            info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");
            info.Append("<input name=deleteabsentlines     desc='A comma separated list of line item or other 1-n collections that individual line items should be deleted from if they are absent in the update. Valid entries include: VendorCreditLineItems, VendorCreditExpenseItems.' />");
            info.Append(GetInVendorCreditInfo());
            info.Append(InCustomField);
            info.Append(GetInExpenseLineInfo());
            info.Append(GetInItemLineInfo());
            info.Append(OutVendorCreditInfo);
            info.Append(OutExpenseLineInfo);
            info.Append(OutItemLineInfo);
            info.Append(OutLinkedTxnInfo);
            info.Append("</mirorel:info>");

            return info.ToString();
        }

        protected internal override int GetJobType()
        {
            return 0x00000001;
        }
    }
}

/*
 * Adds a bill. Exec opens a QuickBooks connection on a new EBill, fills it from the request inputs
 * through GetData, and logs the request. It then either executes the bill and pushes the result
 * with its custom fields, or writes the full request text to a file instead. Info returns the
 * rsb:info descriptor of accepted inputs and produced outputs, assembled from shared fragments,
 * and GetJobType reports an add job.
 */
using System.Data.SqlTypes;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	//________________________________________________________________________________
	public class AddBill : BillBase, RSBOperation
	{
        public void Exec(RSBContext ctx)
		{
			string writeToFile;
            EBill bill = new EBill();
            try
            {
                OpenQBConnection(ctx, bill);

                GetData(ctx, bill);

                //Log the request
                LogRequest(ctx, bill);

                //Write to File or sent the request to QB
                writeToFile = ctx.GetInput("writetofile");
                // Any non-empty writetofile value, even "false", takes the file branch, so nothing
                // is executed against QuickBooks in that case.
                if (StringHelper.IsNullOrEmpty(writeToFile))
                {
                    bill.ExecuteOperationOne();

                    UpdateCustomFields(ctx, bill);

                    PushBill(ctx, bill);
                }
                else
                {
                    bill.ProcessText("FullRequest=True");
                    WriteToFile(ctx, bill.ReadBetaText());
                }
            }
            finally
            {
                // Runs after success or after any exception, so the connection opened first is
                // closed even when GetData or the execution throws.
                CloseQBConnection(ctx, bill);
            }
		} // Exec

        public string Info()
		{
			System.Text.StringBuilder sb = new System.Text.StringBuilder();

			sb.Append("<rsb:info             desc='Adds a Bill in QuickBooks.'>");

			sb.Append(NS);

			sb.Append(QBBasic);
			sb.Append(InWriteToFile);

            sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem,linkedtxn'/>");

			sb.Append(GetInBillInfo());
        	sb.Append(InCustomField);

			sb.Append(GetInExpenseLineInfo());
			sb.Append(GetInItemLineInfo());

			sb.Append(OutBillInfo);

			sb.Append(OutExpenseLineInfo);
			sb.Append(OutItemLineInfo);
			sb.Append(OutLinkedTxnInfo);

			sb.Append("</rsb:info>");

			return sb.ToString();
		} // Info

        protected override internal int GetJobType()
        {
            int jobType = (int) JobType.JOBTYPEADD;
            return jobType;
        }

    } // AddBill
    //________________________________________________________________________________

}

/*
 * Adds a bill payment paid by check. Exec opens a connection on a new EBillPayment, fills it
 * through GetData with the fixed method "check", and logs the request. It then either executes it,
 * applies custom fields and pushes the result titled "Add BillPayment Success.", or writes the
 * full request text to a file; the connection is closed in a finally block. Info builds the
 * descriptor of inputs and outputs, and GetJobType reports an add job, which makes the base class
 * clear and rebuild the applied-to list.
 */
using System.Data.SqlTypes;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    //________________________________________________________________________________
    public class AddBillPaymentCheck : BillPaymentBase, RSBOperation
    {
        public void Exec(RSBContext ctx)
        {
            string writeToFile;
            EBillPayment billPayment = new EBillPayment();
            try
            {
                OpenQBConnection(ctx, billPayment);

                // Passing "check" sets payment count 0, which turns on the base-class rule that
                // rejects a reference number together with istobeprinted set to true.
                GetData(ctx, billPayment, "check");

                //Log the request
                LogRequest(ctx, billPayment);

                //Write to File or sent the request to QB
                writeToFile = ctx.GetInput("writetofile");
                // Any non-empty writetofile value, even "false", skips execution and writes the
                // request text instead.
                if (StringHelper.IsNullOrEmpty(writeToFile))
                {
                    billPayment.ExecutePaymentOperationThree();

                    UpdateCustomFields(ctx, billPayment);

                    PushBillPayment(ctx, billPayment, "Add BillPayment Success.");
                }
                else
                {
                    billPayment.ProcessPaymentText("FullRequest=True");
                    WriteToFile(ctx, billPayment.ReadPaymentTextNine());
                }
            }
            finally
            {
                CloseQBConnection(ctx, billPayment);
            }
        } // Exec

        public string Info()
        {
            System.Text.StringBuilder sb = new System.Text.StringBuilder();

            sb.Append("<rsb:info                   desc='Adds a BillPayment in QuickBooks.'>");

            sb.Append(NS);

            sb.Append(QBBasic);
            sb.Append(InWriteToFile);

            sb.Append("<input name='outputitem'           desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,applyto'/>");

            sb.Append(GetInBillPaymentInfo());
            sb.Append(InCustomField);

            sb.Append(OutBillPaymentInfo);

            sb.Append("</rsb:info>");

            return sb.ToString();
        } // Info

        protected override internal int GetJobType()
        {
            int jobType = (int) JobType.JOBTYPEADD;
            return jobType;
        }
    }
}

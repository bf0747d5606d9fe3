/*
 * Adds a bill payment charged to a credit card, following the same steps as the check operation.
 * Exec opens the connection, fills an EBillPayment through GetData with method "creditcard" and
 * logs it. It then executes, updates custom fields and pushes the result, or writes the full
 * request text to a file when writetofile is set; the connection is closed in finally. GetJobType
 * reports add, so applied-to lines are rebuilt from the inputs.
 */
using System.Data.SqlTypes;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	//________________________________________________________________________________
	public class AddBillPaymentCreditCard : BillPaymentBase, RSBOperation
	{
        public void Exec(RSBContext ctx)
		{
			string writeToFile;
            EBillPayment billPayment = new EBillPayment();
            try
            {
                OpenQBConnection(ctx, billPayment);

                // Passing "creditcard" sets payment count 1, so a reference number may be combined
                // with istobeprinted; the reference number then wins and the print flag is not
                // written.
                GetData(ctx, billPayment, "creditcard");

                //Log the request
                LogRequest(ctx, billPayment);

                //Write to File or sent the request to QB
                writeToFile = ctx.GetInput("writetofile");
                // Any non-empty writetofile value takes the file branch.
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

} // AddBillPaymentCreditCard
}

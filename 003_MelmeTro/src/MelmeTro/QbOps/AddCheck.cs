/*
 * Adds a check by opening a QuickBooks connection on an ECheck object, loading and logging the
 * request from context inputs, then either sending it or writing text to a file, closing the
 * connection on every path. Info returns markup describing inputs and outputs.
 */
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
	public class AddCheck : CheckBase, RSBOperation
	{
		public void Exec(RSBContext ctx)
		{
			ECheck eCheck = new ECheck();
			try
			{
				OpenQBConnection(ctx, eCheck);
				GetData(ctx, eCheck);
				LogRequest(ctx, eCheck);
				// True when writetofile is null or empty, so a missing input sends the check and
				// any value takes the file path.
				bool writeToFile = StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile"));
				if (writeToFile)
				{
					eCheck.ValidateSender();
					UpdateCustomFields(ctx, eCheck);
					PushCheck(ctx, eCheck);
				}
				else
				{
					// The config call precedes GetSenderCountry, whose string WriteToFile
					// receives.
					eCheck.GetConfigValue("FullRequest=True");
					string s = eCheck.GetSenderCountry();
					WriteToFile(ctx, s);
				}
			}
			finally
			{
				// Runs even if an earlier step throws.
				CloseQBConnection(ctx, eCheck);
			}
		}

		public string Info()
		{
			// Fragments go in order: description, shared settings, inputs, outputs, end tag.
			InfoBuilder objectValue = new InfoBuilder();
			objectValue.Append("<rsb:info                   desc='Adds a Check in QuickBooks.'>");
			objectValue.Append(QBBase.NS);
			objectValue.Append(QBBase.QBBasic);
			objectValue.Append(QBBase.InWriteToFile);
			objectValue.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
			objectValue.Append(GetInCheckInfo());
			objectValue.Append(QBBase.InCustomField);
			objectValue.Append(GetInExpenseLineInfo());
			objectValue.Append(GetInItemLineInfo());
			objectValue.Append(OutCheckInfo);
			objectValue.Append(OutExpenseLineInfo);
			objectValue.Append(OutItemLineInfo);
			objectValue.Append("</rsb:info>");
			return objectValue.ToString();
		}

		protected internal override int GetJobType()
		{
			return 0;
		}
	}
}

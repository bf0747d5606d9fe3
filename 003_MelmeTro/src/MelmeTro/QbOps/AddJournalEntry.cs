namespace MelmeTro.QbOps 
{
	using System;
	using QbXml.Transactions;
	using nsoftware.InQB;

	/// <summary>
	/// This class implementents the procedure AddJournalEntry in the QuickBooks provider.
	/// </summary>
	public class AddJournalEntry : JournalEntryBase, RSBOperation 
	{
		/// <summary>
		/// Name of this procedure.
		/// </summary>
		private static string ResourceName = "addjournalentry";

		/// <summary>
		/// This method is the execution point of the procedure.
		/// </summary>
		/// <param name="ctx">An RSBContext object.</param>
		public void Exec(RSBContext ctx)
		{
			EJournalEntry journalentry = new EJournalEntry();

			try
			{
				// read input params
				OpenQBConnection(ctx,journalentry);
				// Header fields are read before the lines, and both are read before LogRequest, so
				// the log shows the complete request.
				GetOtherData(ctx, journalentry);
				GetLineData(ctx, journalentry);
				LogRequest(ctx, journalentry); // for logging

				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					// Custom fields are applied only after Post, because they are linked to the
					// entry reference set by the post.
					journalentry.Post();
					UpdateCustomFields(ctx, journalentry);
					PushJournalEntry(ctx, journalentry);
				}
				else
				{
					// FullRequest=True is set before GetEntryDate is read, so the file gets the
					// whole request.
					journalentry.LookupEntry("FullRequest=True");
					WriteToFile(ctx, journalentry.GetEntryDate());
				}	
			}
			catch (Exception t)
			{
				// Failures from opening, reading or posting are wrapped so callers get a
				// ProviderException.
				throw new ProviderException(t);
			}
			finally
			{
				CloseQBConnection(ctx,journalentry);
			}
		}
		
		/// <summary>
		/// This method is used to give metadata to the app.
		/// </summary>
		/// <returns>A string containing the XML metadata of the procedure.</returns>
		public string Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info             desc='" + "Adds a Journal Entry in QuickBooks." + "'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append(InWriteToFile);
			sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
			sb.Append(GetInJournalEntryInfo());
			sb.Append(InCustomField);
			sb.Append(OutJournalEntryInfo);
			sb.Append("</rsb:info>");
			string info = sb.ToString();
			return info;
		}

		/// <summary>
		/// 0 means add; this turns on the required lineamount metadata and the add-only line rules
		/// in JournalEntryBase.
		/// </summary>
		protected internal override int GetJobType()
		{
			int type = 0;
			return type;
		}
	}
}

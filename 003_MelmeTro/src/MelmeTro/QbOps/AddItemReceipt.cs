namespace MelmeTro.QbOps 
{
	using QbXml.Transactions;
	using nsoftware.InQB;
	
	/// <summary>
	/// This class is used to implement procedure AddItemReceipt in the QuickBooks provider.
	/// </summary>
	public class AddItemReceipt : ItemReceiptBase, RSBOperation
	{
		/// <summary>
		/// This method is the execution point of the procedure.
		/// </summary>
		/// <param name="ctx">An RSBContext object.</param>
		public void Exec(RSBContext ctx)
		{
			// Created outside the try so the finally block can close the connection even when
			// opening it or reading inputs fails.
			EItemReceipt itemreceipt = new EItemReceipt();

			try
			{
				// read input params
				OpenQBConnection(ctx,itemreceipt);
				GetData(ctx, itemreceipt);
				LogRequest(ctx, itemreceipt); // for logging

				// An empty or missing writetofile input means the request is sent now; any value
				// switches to building the request only and writing it out.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					itemreceipt.Submit();
					UpdateCustomFields(ctx, itemreceipt);
					PushItemReceipt(ctx, itemreceipt);
				}
				else
				{
					// FullRequest=True is set before the request text is read, so the file gets
					// the full request rather than a bare send.
					itemreceipt.Lookup("FullRequest=True");
					WriteToFile(ctx, itemreceipt.GetExternalId());
				}
			}

			finally
			{
				// Runs on every path, including a failed submit, so the connection is never left
				// open.
				CloseQBConnection(ctx,itemreceipt);
			}
		}

		/// <summary>
		/// This method is used to give metadata to the app.
		/// </summary>
		/// <returns>A string containing the XML metadata of the procedure.</returns>
		public string Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='" + "Adds a ItemReceipt in QuickBooks." + "'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append(InWriteToFile);
			sb.Append(GetInItemReceiptInfo());
			sb.Append(InCustomField);
			sb.Append(GetInExpenseLineInfo());
			sb.Append(GetInItemLineInfo());
			sb.Append(OutItemReceiptInfo);
			sb.Append(OutExpenseLineInfo);
			sb.Append(OutItemLineInfo);
			sb.Append(OutLinkedTxnInfo);
			sb.Append("</rsb:info>");

			string info = sb.ToString();
			return info;
		}

		/// <summary>
		/// Job type 0 marks this as an add, which the shared base code uses to pick add rules over
		/// update rules.
		/// </summary>
		protected internal override int GetJobType()
		{
			int type = 0;
			return type;
		}
	}


}

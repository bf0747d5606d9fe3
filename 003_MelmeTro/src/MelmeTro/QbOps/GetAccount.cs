namespace MelmeTro.QbOps
{
  using System;
	using nsoftware.InQB;
	using QbXml.Transactions;

	/// <summary>
	/// Searches Accounts in QuickBooks by name.
	/// </summary>
	public class GetAccount: AccountBase, RSBOperation
	{
		/// <summary>
		/// The id branch is checked first. When both id and name are given, name is ignored.
		/// </summary>
		private static String TABLE = "getaccount";

   /// <summary>
   /// Searches Accounts in QuickBooks by name.
   /// </summary>
   /// <param name="ctx"> the RSBContext of a request</param>
   /// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			EAccount qbAccount = new EAccount();
			try
			{
				OpenQBConnection(ctx, qbAccount);
				// Logged before any condition is set, so the log does not include id or name.
				LogRequest(ctx, qbAccount);

				// Set the condition to retrieve the appropriate Account. If a id is
				// specified then it will take precedence over an name.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					qbAccount.SetStatus(ctx.GetInput("id"));
				}
				else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
				{
					qbAccount.SetOwner(ctx.GetInput("name"));
				}
				else
				{
					// With neither input, this exception is thrown inside the try and wrapped by
					// the catch below.
					throw new ProviderException("You must specify either 'id' or 'name'.");
				}
				
				PushAccount(ctx, qbAccount);
			}
			catch (Exception e)
			{
				// Not-found errors are swallowed, so the caller gets no item and no error.
				// Anything else is wrapped.
				if (!NotFound(e)) throw new ProviderException(e);
			}
			finally
			{
				CloseQBConnection(ctx, qbAccount);
			}
		}

		/// <returns> string </returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Searches Accounts in QuickBooks by name.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name=id      \t\tdesc='The account ID. Either id or name must be provided.' />");
			sb.Append("<input name=name    \t\tdesc='The account name. Either id or name must be provided.' />");
      sb.Append(OutAccountInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}

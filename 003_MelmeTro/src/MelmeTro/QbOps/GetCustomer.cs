namespace MelmeTro.QbOps
{
	using QbXml.Transactions;
	using System;
	using nsoftware.InQB;

	/// <summary>
	/// Gets a single Customer in QuickBooks.
	/// </summary>
	public class GetCustomer : CustomerBase, RSBOperation
	{
		private string TABLE = "getcustomer";

		/// <summary>
		/// Gets a single Customer in QuickBooks.
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can always close its connection.
			ECustomer qbItem = new ECustomer();

			try
			{
				OpenQBConnection(ctx, qbItem);

				// Prepare the query
				LogRequest(ctx, qbItem);
				// Set the condition to retrieve the appropriate customer. If an ID is specified, it
				// will take precedence over name.
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
				{
					// The id is checked first, so when both inputs are given, name is ignored.
					qbItem.mR(ctx.GetInput("id"));
					PushCustomer(ctx, qbItem);
				}
				else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
				{
					qbItem.mf(ctx.GetInput("name"));
					PushCustomer(ctx, qbItem);
				}
				else
				{
					// Thrown inside the try, so the catch below wraps it.
					throw new ProviderException("Either id or name must be provided.");
				}
			}
			catch (Exception e)
			{
				// A customer that is not found yields no output and no error.
				if (!NotFound(e)) throw new ProviderException(e);
			}
			finally
			{
				// Runs on every path, closing the connection opened above.
				CloseQBConnection(ctx, qbItem);
			}
		} // end Exec

		/// <returns> string </returns>
		public string Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                  desc='Gets a single Customer in QuickBooks.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<input name='id'      \t\t  desc='The customer ID. Either id or name must be provided.' />");
			sb.Append("<input name='name'    \t\t  desc='The customer name. Either id or name must be provided.' />");
			sb.Append("<input name='includejobs'  desc='Whether or not to include jobs among the results.' values='TRUE, FALSE' Default='FALSE' />");
			sb.Append("<input name='outputitem'   desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,shipto'/>");
			sb.Append(OutCustInfo);
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}

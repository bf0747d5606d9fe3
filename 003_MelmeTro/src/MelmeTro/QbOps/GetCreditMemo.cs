namespace MelmeTro.QbOps
{
  using System;
  using QbXml.Transactions;
  using nsoftware.InQB;


	/// <summary>
	/// Gets a single CreditMemo from QuickBooks.
	/// </summary>
	public class GetCreditMemo : CreditMemoBase, RSBOperation
	{
    private static String TABLE = "getcreditmemo";

    /// <summary>
    /// Gets a single CreditMemo from QuickBooks by ID.
    /// </summary>
    /// <param name="ctx"> the RSBContext of a request</param>
    /// <throws>RSBException </throws>
    public void Exec(RSBContext ctx)
    {
      // Declared outside the try so that the finally block can close it on every path.
      ECreditMemo qbCreditMemo = new ECreditMemo();
      try
      {
        OpenQBConnection(ctx, qbCreditMemo);

        //Get all the LineItems Not just the first LinItem
        qbCreditMemo.hK(true);

        // Prepare the query
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("id")))
        {
          // Logged only when an id is present.
          LogRequest(ctx, qbCreditMemo);
          qbCreditMemo.mx(ctx.GetInput("id"));

          // Push Item
          PushCreditMemo(ctx, qbCreditMemo);
        }
        else
        {
          // Caught below and wrapped, unless NotFound matches it.
          throw new ProviderException("Please enter the ID of the Credit Memo you want to retrieve.");
        }
      }
      catch (Exception e)
      {
        // Not-found is swallowed: no item is pushed and no error is raised.
        if (!NotFound(e)) throw new ProviderException(e);
      }
      finally
      {
        // Runs on every path, including a swallowed not-found error.
        CloseQBConnection(ctx, qbCreditMemo);
      }
    } // end Exec

    /// <returns> String </returns>
    public String Info()
    {
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info                   desc='Gets a single Credit Memo from QuickBooks.'>");
      sb.Append(NS);
      sb.Append(QBBasic);
      sb.Append("<input name=id              desc='The credit memo ID. The credit memo must exist in QuickBooks.' required=true/>");
      sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
      sb.Append(OutCreditMemoInfo);
      sb.Append("</rsb:info>");
      return sb.ToString();
    }
  }
}

namespace MelmeTro.QbOps
{
  using System;
  using nsoftware.InQB;
  using QbXml.Transactions;

  /// <summary>
  /// Searches CreditCardCharge in QuickBooks by id.
  /// </summary>
  public class GetCreditCardCharge : CCChargeBase, RSBOperation
  {
    /// <summary>
    /// Searches Credit Card Charge in QuickBooks by id.
    /// </summary>
    /// <param name="ctx"> the RSBContext of a request</param>
    /// <throws>RSBException </throws>
    public void Exec(RSBContext ctx)
    {
      // Created before the try so that the finally block can always close the connection.
      ECCCharge qbCCC = new ECCCharge();
      try
      {
        OpenQBConnection(ctx, qbCCC);

        String id = ctx.GetInput("id");
        // Null or empty ids are rejected before logging.
        if (id == null || id.Equals(""))
          throw new ProviderException("Please enter the ID of the Bill you want to retrieve.");

        LogRequest(ctx, qbCCC);
        // Reached only with a non-empty id.
        qbCCC.SetCurrencyCode(id);

        //Push Item
        PushCCCharge(ctx, qbCCC);
      }
      finally
      {
        // With no catch block, exceptions reach the caller unwrapped. The connection is still
        // closed.
        CloseQBConnection(ctx, qbCCC);
      }

    } // end Exec
    /// <returns> string </returns>
    public String Info()
    {
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info              desc='Searches CCCharge in QuickBooks by id.'>");
      sb.Append(NS);
      sb.Append(QBBasic);
      sb.Append("<input name=id      \t\tdesc='The CCCharge ID.'  req='true' />");
      sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,expenseitem'/>");
      sb.Append(OutCCChargeInfo);
      sb.Append("</rsb:info>");
      return sb.ToString();
    }
  }
}

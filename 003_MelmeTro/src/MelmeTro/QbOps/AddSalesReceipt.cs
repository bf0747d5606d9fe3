/*
 * Adds a sales receipt using two library objects: the receipt, whose connection Exec opens and
 * closes around the whole run, and a customer, whose connection DoExec opens only for the lookup.
 * DoExec resolves the customer, sets the receipt's addresses, other data and lines, and logs the
 * request. It then either sends the add and calls UpdateCustomFields and PushSalesReceipt, or,
 * when writetofile is given, writes createEditRequestXml's result to a file without sending
 * anything. Any failure reaches the caller as a ProviderException.
 */
using System;
using MelmeTro.Core;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
  /// <summary>
  /// Operation that adds one sales receipt for an existing customer, looked up by name or id; on
  /// request it writes the add request to a file instead of sending it.
  /// </summary>
  public class AddSalesReceipt : SalesReceiptBase, RSBOperation
  {
    /// <summary>
    /// Opens the receipt connection before DoExec and closes it in finally, on success and on
    /// failure. Every exception is wrapped in a new ProviderException, including a
    /// ProviderException raised by DoExec.
    /// </summary>
    public void Exec(RSBContext ctx)
    {
      ESalesReceipt receipt = new ESalesReceipt();

      try
      {
        OpenQBConnection(ctx, receipt);
        DoExec(ctx, receipt);
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
      finally
      {
        CloseQBConnection(ctx, receipt);
      }
    }

    /// <summary>
    /// Returns the operation's metadata as one string: the shared base blocks, the customer and
    /// reference inputs, then the receipt inputs, custom field inputs and receipt outputs.
    /// </summary>
    public string Info()
    {
      InfoBuilder sb = new InfoBuilder();

      sb.Append("<rsb:info");
      sb.Append("                   desc='Adds a Sales Receipt in QuickBooks.'>");

      sb.Append(NS);
      sb.Append(QBBasic);
      sb.Append(InWriteToFile);

      sb.Append("<input name=customername    desc='Customer name the Sales Receipt is to be recorded under. Customer must exist in QuickBooks (in Customer list)'/>");
      sb.Append("<input name=customerid      desc='Customer id the Sales Receipt is to be recorded under. Customer must exist in QuickBooks (in Customer list)'/>");
      sb.Append("<input name=referencenumber       desc='Reference number.'/>");

      sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");

      sb.Append(GetInSalesReceiptInfo());

      sb.Append(InCustomField);
      sb.Append(OutSalesReceiptInfo);

      sb.Append("</rsb:info>");

      return sb.ToString();
    }

    private void DoExec(RSBContext ctx, ESalesReceipt receipt)
    {
      ECustomer customer = new ECustomer();

      try
      {
        OpenQBConnection(ctx, customer);

        // The name or id is checked after the customer connection is open, so the finally block
        // still closes that connection when both are missing. A given name is used over the id.
        if (StringHelper.IsNullOrEmpty(ctx.GetInput("customername")) && StringHelper.IsNullOrEmpty(ctx.GetInput("customerid")))
          throw new ProviderException("Customer name is missing.");

        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customername")))
        {
          customer.setName(ctx.GetInput("customername"));
          // Only the name path fetches the customer. The id path below sets a filter id on the
          // customer and passes the id to the receipt through a config string.
          customer.GetByName(ctx.GetInput("customername"));
          receipt.setCustomerName(ctx.GetInput("customername"));
        }
        else
        {
          customer.SetCustomerFilterId(ctx.GetInput("customerid"));
          receipt.Config("CustomerId=" + ctx.GetInput("customerid"));
        }
        receipt.setBillAddress(InputAddress(ctx, "billing", customer.getBillAddress()));
        receipt.setShipAddress(InputAddress(ctx, "shipping", customer.getShipAddress()));

        GetOtherData(ctx, receipt);
        GetItemData(ctx, receipt);

        LogRequest(ctx, receipt);

        // Any non-empty writetofile value selects the file path. The request has already been
        // logged above on both paths.
        if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
        {
          receipt.doAdd();
          UpdateCustomFields(ctx, receipt);
          PushSalesReceipt(ctx, receipt);
        }
        else
        {
          receipt.config("FullRequest=True");
          WriteToFile(ctx, receipt.createEditRequestXml());
        }
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
      finally
      {
        CloseQBConnection(ctx, customer);
      }
    }

    protected internal override int GetJobType()
    {
      int jt = 0;

      return jt;
    }

    private static string sOperationId = "addsalesreceipt";
  }
}

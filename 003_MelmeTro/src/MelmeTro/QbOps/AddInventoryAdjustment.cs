/*
 * Adds an inventory adjustment. Exec opens a connection on a new adjust-inventory object, and
 * PrepareRequest fills it from the inputs, then either commits it and pushes the result or writes
 * the request to a file. Exceptions are wrapped in a ProviderException, and the connection is
 * closed in finally. Info describes the operation using the input and output strings shared from
 * InventoryAdjustmentBase.
 */
using nsoftware.InQB;
using System;

namespace MelmeTro.QbOps
{
    using StringHelper = QbXml.Transactions.StringHelper;
    public class AddInventoryAdjustment : InventoryAdjustmentBase, RSBOperation
  {
      public void Exec(RSBContext ctx)
      {
          EAdjustInventory inventoryAdjust = new EAdjustInventory();
          try
          {
              OpenQBConnection(ctx, inventoryAdjust);
              PrepareRequest(ctx, inventoryAdjust);
          }
          catch (Exception e)
          {
              throw new QbXml.Transactions.ProviderException(e);
          }
          finally
          {
              CloseQBConnection(ctx, inventoryAdjust);
          }
      }

      public String Info()
      {
          QbXml.Transactions.InfoBuilder sb = new QbXml.Transactions.InfoBuilder();
          sb.Append("<rsb:info               desc='Adds an inventory adjustment in QuickBooks.'>");
          sb.Append(NS);
          sb.Append(QBBasic);
          sb.Append(InWriteToFile);
          sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem'/>");
          sb.Append(InInventoryAdjustment);
          sb.Append(OutInventoryAdjustment);
          sb.Append("</rsb:info>");
          String info = sb.ToString();
          return info;
      }

      private void PrepareRequest(RSBContext ctx, EAdjustInventory inventoryAdjust)
      {
          // The account object is opened on its own connection and closed in the finally block at
          // the end of this method.
          EAccount account = new EAccount();
          try
          {
              OpenQBConnection(ctx, account);
              String accountName = ctx.GetInput("account");
              String accountId = ctx.GetInput("accountid");

              // At least one of account or accountid must pass IsPresent; otherwise the request
              // stops here before any data is set.
              if (!IsPresent(accountName) && !IsPresent(accountId))
                  throw new QbXml.Transactions.ProviderException("Account name is missing.");

              // When both are given, the name wins. The name goes to SetOwner and SetDocumentDate;
              // the id goes to SetStatus and SetDocumentNumber. PopulateTransactionOutputs reads
              // account back from GetDocumentDate and accountid from GetDocumentNumber.
              if (IsPresent(accountName))
              {
                  account.SetOwner(accountName);
                  inventoryAdjust.SetDocumentDate(accountName);
              }
              else
              {
                  account.SetStatus(accountId);
                  inventoryAdjust.SetDocumentNumber(accountId);
              }
              GetOtherData(ctx, inventoryAdjust);
              GetItemData(ctx, inventoryAdjust);
              LogRequest(ctx, inventoryAdjust);

              // An empty or missing writetofile input commits the adjustment and pushes outputs;
              // any value instead sets FullRequest=True and writes the text from GetLocation to
              // the file.
              if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
              {
                  inventoryAdjust.Commit();
                  PushInventoryAdjustment(ctx, inventoryAdjust);
              }
              else
              {
                  inventoryAdjust.ExecuteCommand("FullRequest=True");
                  WriteToFile(ctx, inventoryAdjust.GetLocation());
              }
          }
          finally
          {
              CloseQBConnection(ctx, account);
          }
      }
    /// <summary>
    /// A job type of 0 makes LogRequest log "Add request:" followed by the full request text, not
    /// just the type name.
    /// </summary>
    protected internal override int GetJobType()
    {
        int jobType = 0;
        return jobType;
    }
  }
}

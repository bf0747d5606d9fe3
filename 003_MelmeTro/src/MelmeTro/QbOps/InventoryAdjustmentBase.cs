/*
 * Holds the logic shared by inventory adjustment operations. The two static strings describe
 * inputs and outputs for Info. GetOtherData and GetItemData copy request inputs onto an
 * EAdjustInventory, and PushInventoryAdjustment reads the same fields back to set outputs and push
 * items. Input names map to setters with different names (for example, memo goes through
 * SetAccount), and the output side reads the matching getters, so changing a mapping means
 * changing both sides together. LogRequest and LogResponse append timestamped entries when a
 * logfile input is given.
 */
using nsoftware.InQB;
using System;

namespace MelmeTro.QbOps
{
  using StringHelper = QbXml.Transactions.StringHelper;
  public class InventoryAdjustmentBase : QBBase
  {
      /// <summary>
      /// Names ending in # are repeated per line item; GetItemData reads them by position with
      /// GetInput(name, i).
      /// </summary>
      public static String InInventoryAdjustment = "<input name=referencenumber          desc='The transaction reference number.'/>" +
                                         "<input name=account                  desc='The name of the Expense or Income account from which the Inventory Adjustment affects. Either account or accountid must be specified.'/>" +
                                         "<input name=accountid                desc='The id of the Expense or Income account from which the Inventory Adjustment affects. Either account or accountid must be specified.'/>" +
                                         "<input name=class                    desc='A reference to the class of transaction.'/>" +
                                         "<input name=classid                  desc='A reference to the class of transaction.'/>" +
                                         "<input name=customername             desc='The name of the customer on the inventory adjustment.'/>" +
                                         "<input name=customerid               desc='The id of the customer on the inventory adjustment.'/>" +
                                         "<input name=memo                     desc='A memo regarding this transaction.'/>" +
                                         "<input name=inventorysite            desc='The name of the inventory site on the inventory adjustment.'/>" +
                                         "<input name=inventorysiteid          desc='The id of the inventory site on the inventory adjustment.'/>" +
                                         "<input name=date                     desc='The date of the transaction.'/>" +
                                         "<input name=itemid#                  desc='The item identifier.'/>" +
                                         "<input name=itemname#                desc='The item name.'/>" +
                                         "<input name=itemnewquantity#         desc='The new quantity for this adjustment.'/>" +
                                         "<input name=itemnewvalue#            desc='New value of this adjustment.'/>" +
                                         "<input name=itemquantitydiff#        desc='The change in quantity for this adjustment.'/>" +
                                         "<input name=itemlotnumber#           desc='The lot number for this adjustment.'/>";

      /// <summary>
      /// The # outputs are set once per line by PopulateLineItemOutputs; itemlineid and
      /// itemvaluediff appear only on the output side.
      /// </summary>
      public static String OutInventoryAdjustment = "<output name=referencenumber          desc='The transaction reference number.'/>" +
                                          "<output name=id                       desc='The unique identifier for the inventory adjustment.'/>" +
                                          "<output name=account                  desc='The name of the Expense or Income account from which the Inventory Adjustment affects.'/>" +
                                          "<output name=accountid                desc='The id of the Expense or Income account from which the Inventory Adjustment affects.'/>" +
                                          "<output name=class                    desc='A reference to the class of transaction.'/>" +
                                          "<output name=classid                  desc='A reference to the class of transaction.'/>" +
                                          "<output name=customername             desc='The name of the customer on the inventory adjustment.'/>" +
                                          "<output name=customerid               desc='The id of the customer on the inventory adjustment.'/>" +
                                          "<output name=memo                     desc='A memo regarding this transaction.'/>" +
                                          "<output name=inventorysite            desc='The name of the inventory site on the inventory adjustment.'/>" +
                                          "<output name=inventorysiteid          desc='The id of the inventory site on the inventory adjustment.'/>" +
                                          "<output name=date                     desc='The date of the transaction.'/>" +
                                          "<output name=itemcount                desc='The count of line items.'/>" +
                                          "<output name=itemid#                  desc='The item identifier.'/>" +
                                          "<output name=itemname#                desc='The item name.'/>" +
                                          "<output name=itemlineid#              desc='The line id of the item.'/>" +
                                          "<output name=itemnewquantity#         desc='The new quantity for this adjustment.'/>" +
                                          "<output name=itemnewvalue#            desc='New value of this adjustment.'/>" +
                                          "<output name=itemquantitydiff#        desc='The change in quantity for this adjustment.'/>" +
                                          "<output name=itemvaluediff#           desc='The change in total value for this adjustment.'/>" +
                                          "<output name=itemlotnumber#           desc='The lot number for this adjustment.'/>" +
                                          "<output name=timecreated              desc='The time the invoice was created.'/>" +
                                          "<output name=timemodified             desc='The time the invoice was modified.'/>" +
                                          "<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>";
      /// <summary>
      /// Each input is applied only when GetInput returns non-null, so an empty string is still
      /// passed to its setter, unlike the IsNullOrEmpty checks in GetItemData. For example,
      /// referencenumber goes to SetCompany and comes back through GetCompany.
      /// </summary>
      protected internal void GetOtherData(RSBContext ctx, EAdjustInventory inventoryAdjust)
      {
          if (ctx.GetInput("referencenumber") != null)
          {
              inventoryAdjust.SetCompany(ctx.GetInput("referencenumber"));
          }
          if (ctx.GetInput("class") != null)
          {
              inventoryAdjust.SetReason(ctx.GetInput("class"));
          }
          if (ctx.GetInput("classid") != null)
          {
              inventoryAdjust.SetMemo(ctx.GetInput("classid"));
          }
          if (ctx.GetInput("customername") != null)
          {
              inventoryAdjust.SetWarehouse(ctx.GetInput("customername"));
          }
          if (ctx.GetInput("customerid") != null)
          {
              inventoryAdjust.SetAdjustmentType(ctx.GetInput("customerid"));
          }
          if (ctx.GetInput("memo") != null)
          {
              inventoryAdjust.SetAccount(ctx.GetInput("memo"));
          }
          if (ctx.GetInput("inventorysite") != null)
          {
              // The inventory site name and id are set as command strings and read back with
              // ExecuteCommand("InventorySiteName") and ExecuteCommand("InventorySiteId").
              inventoryAdjust.ExecuteCommand("InventorySiteName=" + ctx.GetInput("inventorysite"));
          }
          if (ctx.GetInput("inventorysiteid") != null)
          {
              inventoryAdjust.ExecuteCommand("InventorySiteId=" + ctx.GetInput("inventorysiteid"));
          }
          if (ctx.GetInput("date") != null)
          {
              // The date is passed through NormalizeDate before SetBatch; GetBatch returns it for
              // the date output.
              inventoryAdjust.SetBatch(NormalizeDate(ctx.GetInput("date")));
          }
      }

      protected internal void GetItemData(RSBContext ctx, EAdjustInventory inventoryAdjust)
      {
          int itemIdArity  = ctx.GetInputCount("itemid");
          int itemNameArity  = ctx.GetInputCount("itemname");
          // The line count is the larger of the itemid and itemname counts. For example, 3 itemid
          // and 2 itemname inputs give 3 lines, and the third line has only an id. Quantity, value
          // or lot inputs beyond that count are never read.
          int maxArity = itemIdArity > itemNameArity ? itemIdArity : itemNameArity;

          for (int i = 0; i < maxArity; i++)
          {
              String itemName = ctx.GetInput("itemname", i);
              String itemId = ctx.GetInput("itemid", i);
              String itemQuantity = ctx.GetInput("itemnewquantity", i);
              String itemNewValue = ctx.GetInput("itemnewvalue", i);
              String itemQuantityDiff = ctx.GetInput("itemquantitydiff", i);
              String itemLotNumber = ctx.GetInput("itemlotnumber", i);
              // A line is added on every pass, even when all of its inputs are empty; the setters
              // below address it by index i.
              inventoryAdjust.AddLine();
              if (!StringHelper.IsNullOrEmpty(itemName))
              {
                  inventoryAdjust.SetLineDescription(i, itemName);
              }
              if (!StringHelper.IsNullOrEmpty(itemId))
              {
                  inventoryAdjust.SetLineCode(i, itemId);
              }
              if (!StringHelper.IsNullOrEmpty(itemQuantity))
              {
                  inventoryAdjust.SetLineUnitCost(i, itemQuantity);
              }
              if (!StringHelper.IsNullOrEmpty(itemNewValue))
              {
                  inventoryAdjust.SetLineWarehouse(i, itemNewValue);
              }
              if (!StringHelper.IsNullOrEmpty(itemQuantityDiff))
              {
                  inventoryAdjust.SetLineLot(i, itemQuantityDiff);
              }
              if (!StringHelper.IsNullOrEmpty(itemLotNumber))
              {
                  // The lot number has no setter and is set by command; for i=2 and lot L7 the
                  // command is "Adjustments[2].LotNumber=L7".
                  inventoryAdjust.ExecuteCommand("Adjustments[" + i + "].LotNumber=" + itemLotNumber);
              }
          }
      }

      /// <summary>
      /// Most fields are set unconditionally. Date, timecreated and timemodified are set only when
      /// non-empty, and itemcount is the line count converted to a string.
      /// </summary>
      private void PopulateTransactionOutputs(RSBContext ctx, EAdjustInventory retObject)
      {
          ctx.SetOutput("id", retObject.GetCurrency());
          ctx.SetOutput("referencenumber", retObject.GetCompany());
          ctx.SetOutput("account", retObject.GetDocumentDate());
          ctx.SetOutput("accountid", retObject.GetDocumentNumber());
          ctx.SetOutput("class", retObject.GetReason());
          ctx.SetOutput("classid", retObject.GetMemo());
          ctx.SetOutput("customername", retObject.GetWarehouse());
          ctx.SetOutput("customerid", retObject.GetAdjustmentType());
          ctx.SetOutput("memo", retObject.GetAccount());
          if (!StringHelper.IsNullOrEmpty(retObject.GetBatch()))
          {
              ctx.SetOutput("date", retObject.GetBatch());
          }
          ctx.SetOutput("inventorysite", retObject.ExecuteCommand("InventorySiteName"));
          ctx.SetOutput("inventorysiteid", retObject.ExecuteCommand("InventorySiteId"));

          if (!StringHelper.IsNullOrEmpty(retObject.ExecuteCommand("TimeCreated")))
          {
              ctx.SetOutput("timecreated", retObject.ExecuteCommand("TimeCreated"));
          }
          if (!StringHelper.IsNullOrEmpty(retObject.ExecuteCommand("TimeModified")))
          {
              ctx.SetOutput("timemodified", retObject.ExecuteCommand("TimeModified"));
          }
          ctx.SetOutput("editsequence", retObject.ExecuteCommand("EditSequence"));
          int itemCount = retObject.GetLineCount();
          ctx.SetOutput("itemcount", "" + itemCount);
      }
      /// <summary>
      /// Sets the # outputs for each line, with itemlineid taken from GetLineQuantity and
      /// itemvaluediff from GetLineNote. With includeTransaction, each line also gets the
      /// transaction fields and is pushed as its own item; without it, nothing is pushed here and
      /// the caller pushes once.
      /// </summary>
      private void PopulateLineItemOutputs(RSBContext ctx, EAdjustInventory retObject, bool includeTransaction, String outCounter)
      {
          for (int i = 0; i < retObject.GetLineCount(); i++)
          {
              ctx.SetOutput("itemid#", retObject.GetLineCode(i));
              ctx.SetOutput("itemname#", retObject.GetLineDescription(i));
              ctx.SetOutput("itemlineid#", retObject.GetLineQuantity(i));
              ctx.SetOutput("itemnewquantity#", retObject.GetLineUnitCost(i));
              ctx.SetOutput("itemnewvalue#", retObject.GetLineWarehouse(i));
              ctx.SetOutput("itemquantitydiff#", retObject.GetLineLot(i));
              ctx.SetOutput("itemvaluediff#", retObject.GetLineNote(i));
              ctx.SetOutput("itemlotnumber#", retObject.ExecuteCommand("Adjustments[" + i + "].LotNumber"));
              if (includeTransaction)
              {
                  PopulateTransactionOutputs(ctx, retObject);
                  // Each pushed item carries outCounter as rows@next.
                  ctx.SetOutput("rows@next", outCounter);
                  ctx.PushItem();
              }
          }
      }

      protected internal void PushInventoryAdjustment(RSBContext ctx, EAdjustInventory inventoryAdjust)
      {
          // Uses an empty string for rows@next.
          PushInventoryAdjustment(ctx, inventoryAdjust, "");
      }

      protected internal void PushInventoryAdjustment(RSBContext ctx, EAdjustInventory inventoryAdjust, String outCounter)
      {
          try
          {

              // The response is logged before any output is set.
              LogResponse(ctx, inventoryAdjust);

              String outputType = ctx.GetInput("outputitem");
              // Only "lineitem" gives one item per line, and an adjustment with zero lines then
              // pushes nothing. Any other value, including a missing one, pushes one item with the
              // transaction fields plus every line's # fields.
              if (!StringHelper.IsNullOrEmpty(outputType) && outputType.Equals("lineitem"))
              {
                  PopulateLineItemOutputs(ctx, inventoryAdjust, true, outCounter);
              }
              else
              {
                  PopulateTransactionOutputs(ctx, inventoryAdjust);
                  PopulateLineItemOutputs(ctx, inventoryAdjust, false, outCounter);
                  ctx.SetOutput("rows@next", outCounter);
                  ctx.PushItem();
              }
          }
          catch (Exception e)
          {
              // Errors from logging or output population are rewrapped as ProviderException.
              throw new QbXml.Transactions.ProviderException(e);
          }
      }
      protected internal void LogRequest(RSBContext ctx, EAdjustInventory eobj)
      {
          String filename = ctx.GetInput("logfile");

          // Nothing is logged without a logfile input. A missing verbosity is written as 2, and
          // each entry starts on a new line with the timestamp and level separated by tabs.
          if (!StringHelper.IsNullOrEmpty(filename))
          {
              String loglevel = ctx.GetInput("verbosity");
              if (StringHelper.IsNullOrEmpty(loglevel)) loglevel = "2";

              String timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
              String logbuf = "\r\n" + timestamp + "\t" + loglevel + "\t";

              // With job type 0, the full request text from GetLocation is logged; any other type
              // logs only the operation's type name.
              if (GetJobType() == 0)
                  logbuf += "Add request:\r\n" + eobj.GetLocation() + "\r\n";
              else
                  logbuf += StringHelper.GetTypeName(this) + " request sent\r\n";

              StringHelper.LogToFile(ctx, logbuf, filename);
          }
      }

      protected internal void LogResponse(RSBContext ctx, EAdjustInventory eobj)
      {
          String filename = ctx.GetInput("logfile");

          if (!StringHelper.IsNullOrEmpty(filename))
          {
              String loglevel = ctx.GetInput("verbosity");
              if (StringHelper.IsNullOrEmpty(loglevel)) loglevel = "2";

              String timestamp = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

              // The response body written to the log comes from GetOwner.
              StringHelper.LogToFile(ctx, "\r\n" + timestamp + "\t" + loglevel + "\tResponse:\r\n" + eobj.GetOwner() + "\r\n", filename);
          }
      }

      protected internal void CheckRecordToFile(RSBContext ctx, EAdjustInventory eobj)
      {
          String recfname = ctx.GetInput("recordtofile");
          if (!StringHelper.IsNullOrEmpty(recfname))
          {
              // Wraps the file name in double quotes inside the RecordToFile= command; this
              // happens only when recordtofile is non-empty.
              eobj.ExecuteCommand("RecordToFile=\"" + recfname + "\"");
          }
      }
  }
}

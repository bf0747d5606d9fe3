/*
 * Adds an item. Exec opens a connection through inherited helpers and requires a name input. It
 * then copies the inputs onto an EItem and logs the request. Next it either applies and outputs
 * the item or, when writetofile is given, writes the converted request text instead. Info
 * describes the accepted inputs and outputs as rsb:info markup.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	public class AddItem : ItemBase, RSBOperation
	{
		private static string className = "additem";

		public void Exec(RSBContext ctx)
		{
			EItem itemSetter = new EItem();

			try
			{
				// The matching close sits in the finally block, so it runs even when this call or
				// a later step throws.
				OpenQBConnection(ctx,itemSetter);
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
				{
					throw(new ProviderException("Item name is missing."));
				}
				itemSetter.SetCategory(ctx.GetInput("name"));
				//get data from ctx and set corresponding fields on inbound item object...
				GetData(ctx,itemSetter);
				LogRequest(ctx,itemSetter);
				// Any non-empty writetofile value selects file mode, which skips ApplyItem, custom
				// fields and output.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				{
					// Applying comes first, so UpdateCustomFields and PushItem act on the added
					// item.
					itemSetter.ApplyItem();
					UpdateCustomFields(ctx,itemSetter);
					PushItem(ctx,itemSetter);
				}
				else
				{
					itemSetter.ConvertText("FullRequest=True");
					WriteToFile(ctx,itemSetter.GetDescriptionText());
				}
			}
			catch(Exception e)
			{
				// Every exception, including the missing-name one above, leaves wrapped in a new
				// ProviderException.
				throw(new ProviderException(e));
			}
			finally
			{
				CloseQBConnection(ctx,itemSetter);
			}
		}

		public String Info()
		{
			InfoBuilder resultBuf = new InfoBuilder();
			resultBuf.Append("<rsb:info" +
				" desc='Adds an Item in QuickBooks.'>");

			// Inherited fragments and local inputs are appended in this order, and the root
			// element is closed last.
			resultBuf.Append(NS);
			resultBuf.Append(QBBasic);
			resultBuf.Append(InWriteToFile);
			resultBuf.Append(
				"<input name=name" +
				" desc='The name of the item.'" +
				" required=true/>");
			resultBuf.Append(
				"<input name=account" +
				" desc='Account name this item is associated with. This must exist in QuickBooks (in Chart of Accounts).'/>");
			resultBuf.Append(
				"<input name='outputitem'" +
				" desc='The type of item to output. Unless otherwise specified, each output item will be an entity.'" +
				" default='entity'" +
				" values='entity,lineitem,salestaxitem'/>");
			resultBuf.Append(InItemInfo);
			resultBuf.Append(
				"<input name=type" +
				" desc='Item type to add.'" +
				" required='true' />");
			resultBuf.Append(
				"<input name=cogsaccount" +
				" desc='Cost of Goods Sold account for this item.' />");
			resultBuf.Append(
				"<input name=assetaccount" +
				" desc='Inventory asset account for this item (if this is an inventory item).' />");
			resultBuf.Append(InCustomField);
			resultBuf.Append(OutItemInfo);
			resultBuf.Append("</rsb:info>");
			String s = resultBuf.ToString() ;
			return s;
		}

		protected internal override int GetJobType()
		{
			// Job type 0 is reported for this operation.
			int returnValue = 0;
			return returnValue;
		}
	}
}

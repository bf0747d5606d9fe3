/*
 * Two line containers differ in the line type they append. ItemLineItemList adds ItemLineItem
 * lines and configures each one, while TextListItemField adds CreditMemoLine lines as built. Both
 * create the Lines list on the first call.
 */
using System;

namespace QbXml.Transactions
{
	internal class ItemLineItemList : LineContainer
	{
		internal ItemLineItemList(object passedParent, string addParentName, string addLocalName, string outParentName, string outLocalName, int ieReq, int ieOut, int modeRequestDetail) :
			base(passedParent, addParentName, addLocalName, outParentName, outLocalName, ieReq, ieOut, modeRequestDetail)
		{
		}
		public override void AddLine(string passedLine)
		{
			if (Lines == null)
				Lines = new ConnectionList();
			// After appending, the new line is fetched back with GetLast and given the container's
			// ItemRef, ItemName, Description and Quantity through four calls.
			Lines.Add((System.Object)new ItemLineItem(passedLine));
			((AddModField)Lines.GetLast()).GetFieldValue(ItemRef);
			((AddModField)Lines.GetLast()).SetTypeName(ItemName);
			((AddModField)Lines.GetLast()).SetModTag(Description);
			((AddModField)Lines.GetLast()).SetEntityTypeName(Quantity);
		}
	}
	internal sealed class TextListItemField : ItemLineItemList
	{
		internal TextListItemField(object passedParent, string addParentName, string addLocalName, string outParentName, string outLocalName, int ieReq, int ieOut, int modeRequestDetail) :
			base(passedParent, addParentName, addLocalName, outParentName, outLocalName, ieReq, ieOut, modeRequestDetail)
		{
		}
		public override void AddLine(string passedLine)
		{
			if (Lines == null)
				Lines = new ConnectionList();
			// There are no follow-up calls here, so each CreditMemoLine is stored exactly as built
			// from the passed line.
			Lines.Add((System.Object)new CreditMemoLine(passedLine));
		}
	}
}

/*
 * Represents one line of an inventory adjustment and writes it as an AdjustmentLine XML element.
 * Setter methods store the item reference, the lot number and one of three quantity or value
 * entries, emptying competing entries first. Getter methods hand back the stored fields' own
 * results. ToXml checks the item reference, picks a QuantityAdjustment or ValueAdjustment body
 * from which entries hold values, and adds a LotNumberAdjustment block when a lot number is set.
 */
using System;

namespace QbXml.Transactions
{
	internal sealed class AdjustmentLine : AddModField, System.ICloneable
	{
		private TextField lotNumber; //LotNumber
		private ListReferenceField itemRef; //ItemRef
		private NumericTextField newQuantity; //NewQuantity
		private NumericTextField quantityDifference; //QuantityDifference
		private DollarAmount newValue; //NewValue
		private DollarAmount valueDifference; //ValueDifference

		public AdjustmentLine()
        {
            Initialize("AdjustmentLine", 1, 1, 2);
        }

		public AdjustmentLine(string value)
        {
            Initialize("AdjustmentLine", 1, 1, 2);
            SetValue(value);
        }

		public object Clone()
		{
			// MemberwiseClone makes a shallow copy, so the clone refers to the same field objects
			// as this line and a value set through one is seen through the other.
			return MemberwiseClone();
		}

		/// <summary>
		/// Get the response version of the field name for this element, if any.
		/// </summary>
		public override string GetTypeName()
		{
			return "AdjustmentLineRet";
		}

		protected internal override void OnInitialized()
		{
			ListIdField = new TextField(null, "","LineId", "TxnLineID", 2, 2, 0);
			itemRef = new ListReferenceField(null, "", "Item","ItemRef", 0, 2, 2);
			newQuantity = new NumericTextField(null, "", "NewQuantity","NewQuantity", 1, 2, 1);
			quantityDifference = new NumericTextField(null, "", "QuantityDifference", "QuantityDifference", 1, 2, 2);
			newValue = new DollarAmount(null, "", "NewValue", "NewValue", 1, 2, 1);
			valueDifference = new DollarAmount(null, "", "ValueDifference", "ValueDifference", 2, 2, 0);
			lotNumber = new TextField(null, "", "LotNumber","LotNumber" , 1, 2, 2);
			// Seven slots for the seven appends below, leaving FieldCount at 7. The order here,
			// not the declaration order, sets each field's position in Fields.
			Fields = new DataField[7];
			FieldCount = 0;
			Fields[FieldCount++] = ListIdField;
			Fields[FieldCount++] = itemRef;
			Fields[FieldCount++] = newQuantity;
			Fields[FieldCount++] = newValue;
			Fields[FieldCount++] = lotNumber;
			Fields[FieldCount++] = quantityDifference;
			Fields[FieldCount++] = valueDifference;
		}

		public string OwnerHasName()
		{
			return itemRef.OwnerLacksValue();
		}

		public string OwnerHasKey()
		{
			return itemRef.GetOrdinal();
		}

		public string OwnerLacksValue()
		{
			return quantityDifference.OwnerLacksValue();
		}

		public string GetOrdinal()
		{
			return valueDifference.OwnerLacksValue();
		}

		public string MarkModified()
		{
			return newValue.OwnerLacksValue();
		}

		public string IsModified()
		{
			return newQuantity.OwnerLacksValue();
		}

		public string MarkForced()
		{
			return lotNumber.OwnerLacksValue();
		}

        public void SetTypeName(string value)
        {
            itemRef.SetXmlTag(value);
        }

        public void SetModTag(string value)
        {
            itemRef.SetFullName(value);
        }

        public void SetEntityTypeName(string value)
        {
            lotNumber.SetValue2(value);
        }

        public void SetValueText(string value)
        {
            // Only quantityDifference keeps the caller's text; newQuantity and newValue are both
            // set to empty first.
            newQuantity.SetTextValue("");
            newValue.SetText("");
            quantityDifference.SetTextValue(value);
        }
        public void SetOtherText(string value)
        {
            // newQuantity is left as it is, so a quantity set earlier is still written inside
            // ValueAdjustment next to the new value.
            quantityDifference.SetTextValue("");
            newValue.SetText(value);
        }
        public void SetNewQuantity(string value)
        {
            // newValue is left as it is; if it holds a value, ToXml writes a ValueAdjustment and
            // this quantity goes inside it.
            quantityDifference.SetTextValue("");
            newQuantity.SetTextValue(value);
        }

		/// <summary>
		/// The item reference is checked first, and code 201 is thrown before any body is written.
		/// The result of newValue.HoldsValue() decides between the QuantityAdjustment and
		/// ValueAdjustment wrappers.
		/// </summary>
		internal override string ToXml()
		{
			MessageBuilder builder = new MessageBuilder();

			// The open tag is appended before any check, but builder is local, so a thrown error
			// discards the partial text.
			builder.Append(OpenTag());

			if (!itemRef.HoldsValue())
			{
				throw new QbStatusException(201, "Required field Adjustment ItemRef not specified.");
			}

			builder.Append(itemRef.ToXml());

			// Example: with newValue empty, newQuantity 5 and quantityDifference 2, the result is
			// a QuantityAdjustment holding only NewQuantity, because newQuantity is tested first.
			// With newValue set, quantityDifference is never written.
			if (!newValue.HoldsValue())
			{
				builder.Append("<QuantityAdjustment>");

				if (!newQuantity.HoldsValue() && !quantityDifference.HoldsValue())
				{
					throw new QbStatusException(201, "You must set a NewValue, NewQuantity, or QuantityDifference for each adjustment line.");
				}

				if (newQuantity.HoldsValue())
				{
					builder.Append(newQuantity.ToXml());
				}
				else if (quantityDifference.HoldsValue())
				{
					builder.Append(quantityDifference.ToXml());
				}

				builder.Append("</QuantityAdjustment>");
			}
			else
			{
				builder.Append("<ValueAdjustment>");

				if (newQuantity.HoldsValue())
				{
					builder.Append(newQuantity.ToXml());
				}

				builder.Append(newValue.ToXml());
				builder.Append("</ValueAdjustment>");
			}

			// The lot number block is added whichever adjustment body was chosen. valueDifference
			// is never written by this method.
			if (lotNumber.HoldsValue())
			{
				builder.Append("<LotNumberAdjustment>");
				builder.Append(lotNumber.ToXml());
				builder.Append("</LotNumberAdjustment>");
			}

			builder.Append(CloseTag());

			return builder.e();		
		}
	}
}

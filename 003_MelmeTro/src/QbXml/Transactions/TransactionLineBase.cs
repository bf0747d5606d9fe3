using System;

namespace QbXml.Transactions
{
	/// <summary>
	/// Base for transactions that expose item lines and expense lines through indexed field access.
	/// </summary>
	internal abstract class TransactionLineBase : TransactionQuery
	{
		protected internal StringListField expenseLines;
		public ListReferenceField ItemRef;

		/// <summary>
		/// Get the expense lines collection.
		/// </summary>
		public ConnectionList IsIncludeLinkedTxns()
		{
			return expenseLines.GetOwner();
		}

		/// <summary>
		/// Get the line items collection, if one is available.
		/// </summary>		
		public virtual ConnectionList GetLineItems()
		{
			// The default means there are no item lines. The indexed accessors below throw 303
			// when this returns null.
			return null;
		}

		public TransactionLineBase(object connection) : base(connection)
		{
		}

		protected internal override void OnResponseParsed(XmlTextCodec codec)
		{
			base.OnResponseParsed (codec);
		}

		/// <summary>
		/// Return a specific element of a matrix type field. This field could be
		/// a collection type (e.g., "LineItem[0].SalesReps[0].Commission"), an item list
		/// type (e.g., "LineItem[0].MarkupItem.FullName"), or a variant type (e.g.,
		/// "LineItem[0].InvItemOrMarkupItem.MarkupItem.FullName").
		/// </summary>
		/// <param name="name">"LineItem"</param>
		/// <param name="field">"SalesRepFullName"</param>
		/// <param name="index">Index (0, 1, 2, etc)</param> 
		internal override string ThrowMissingFieldResult(string name, string field, int index)
		{
			// str is the field name of the secondary-link slot, or Constants.dds when the index is
			// -1. This lets the collection's own name be used as an alias.
			string str = GetSecondaryLinkIndex() == -1 ? Constants.EmptyValue : Fields[GetSecondaryLinkIndex()].GetFieldName();

			// Only these names, or str, reach the line collection. Any other name throws 401,
			// reported as name.field[index].
			if (HttpText.EqualsIgnoreCase(name, "LineItem") || HttpText.EqualsIgnoreCase(name, "LineItems") ||
				HttpText.EqualsIgnoreCase(name, "Items") || HttpText.EqualsIgnoreCase(name, "Item") ||
				HttpText.EqualsIgnoreCase(name, str))
			{
				if (GetLineItems() == null)
				{
					throw new QbStatusException(303, "No LineItems collection present.");
				}

				// The indexed entry is cast to CompositeField, and its named field is read.
				return ((CompositeField)GetLineItems().GetItem(index)).GetFieldValue(field);
			}
			else
			{
				throw new QbStatusException(401, "The field does not exist: "
					+ name + "." + field
					+ "[" + index + "]");
			}
		}
		
		/// <summary>
		/// Set a specific element of a matrix type field. This field could be
		/// a collection type (e.g., "LineItem[0].SalesReps[0].Commission"), an item list
		/// type (e.g., "LineItem[0].MarkupItem.FullName"), or a variant type (e.g.,
		/// "LineItem[0].InvItemOrMarkupItem.MarkupItem.FullName").
		/// </summary>
		/// <param name="name">"LineItem"</param>
		/// <param name="field">"SalesRepFullName"</param>
		/// <param name="value">Value</param>
		/// <param name="index">Index (0, 1, 2, etc)</param>
		internal override void ThrowMissingField(string name, string field, string value, int index)
		{
			// Uses the same name matching as the getter, so reading and writing accept identical
			// aliases.
			string str = GetSecondaryLinkIndex() == -1 ? Constants.EmptyValue : Fields[GetSecondaryLinkIndex()].GetFieldName();

			if (HttpText.EqualsIgnoreCase(name, "LineItem") || HttpText.EqualsIgnoreCase(name, "LineItems") ||
				HttpText.EqualsIgnoreCase(name, "Items") ||HttpText.EqualsIgnoreCase(name, "Item") ||
				HttpText.EqualsIgnoreCase(name, str))
			{
				if (GetLineItems() == null)
				{
					throw new QbStatusException(303, "No LineItems collection present.");
				}

				((CompositeField)GetLineItems().GetItem(index)).SetFieldValue(field, value);
			}
			else
            {
                throw new QbStatusException(401, $"The field does not exist: {name}.{field}[{index}]");
            }
		}
	}
}

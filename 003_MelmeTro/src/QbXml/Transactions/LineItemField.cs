/*
 * Gives purchase orders a line-item list whose AddLine wraps each incoming string in a new
 * PurchaseOrderLine and appends it to the inherited Lines collection.
 */
namespace QbXml.Transactions
{
    internal sealed class LineItemField : ItemLineItemList
    {
        internal LineItemField(object owner, string fieldName, string groupName, string tagName, string groupTagName, int readMode, int writeMode, int queryMode)
            : base(owner, fieldName, groupName, tagName, groupTagName, readMode, writeMode, queryMode)
        {
        }

        public override void AddLine(string value)
        {
            this.Lines.Add((object)new PurchaseOrderLine(value));
        }
    }
}

/*
 * A line list whose AddLine wraps each raw string in a SalesOrderLine and adds it to the inherited
 * Lines; the constructor passes every argument to ItemLineItemList unchanged.
 */
namespace QbXml.Transactions
{
    internal sealed class StringCollection : ItemLineItemList
    {
        // Constructor
        internal StringCollection(object owner, string fieldName, string addTag, string retTag, string modTag, int addLevel, int modLevel, int queryLevel) : base(owner, fieldName, addTag, retTag, modTag, addLevel, modLevel, queryLevel)
        {
        }

        // Methods
        public override void AddLine(string value)
        {
            this.Lines.Add(new SalesOrderLine(value));
        }
    }
}

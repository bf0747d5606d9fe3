/*
 * A list field whose lines are ExpenseLine objects built from the strings passed to AddLine.
 */
namespace QbXml.Transactions
{
    internal sealed class StringListField : LineContainer
    {
        internal StringListField(object owner, string fieldName, string groupName, string tagName, string groupTagName, int readMode, int writeMode, int queryMode)
            : base(owner, fieldName, groupName, tagName, groupTagName, readMode, writeMode, queryMode)
        {
        }

        public override void AddLine(string value)
        {
            // Lines is created on the first AddLine, so adding to a field that has no list yet
            // starts one.
            if (this.Lines == null)
                this.Lines = new ConnectionList();
            this.Lines.Add((object)new ExpenseLine(value));
        }
    }
}

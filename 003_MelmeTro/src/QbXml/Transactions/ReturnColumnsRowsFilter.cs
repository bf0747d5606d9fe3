/*
 * Stores a rows choice as an XML section, writes that choice's value as the section's text, and
 * treats the section as enabled only after the choice is set to something other than None.
 */
namespace QbXml.Transactions
{
    internal sealed class ReturnColumnsRowsFilter : XmlSection
    {
        /// <summary>
        /// Because the default is None, IsEnabled returns false until SetRows or a direct
        /// assignment picks another value.
        /// </summary>
        public ReturnColumnsRowsType Rows = ReturnColumnsRowsType.None;

        public ReturnColumnsRowsFilter(string name) : base(name)
        {
        }

        public void SetRows(ReturnColumnsRowsType value)
        {
            this.Rows = value;
        }

        protected override void WriteContent(InfoBuilder writer)
        {
            writer.Append(this.Rows.GetValue());
        }

        public override bool IsEnabled()
        {
            return (this.Rows != ReturnColumnsRowsType.None);
        }
    }
}

/*
 * Bundles a LineItemGroupList of options, created empty with each container.
 */
namespace QbXml.Transactions
{
    internal sealed class ReportContainer
    {
        public LineItemGroupList Options = new LineItemGroupList();
    }
}

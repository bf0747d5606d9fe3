/*
 * Holds a pair of mutable int bounds, Start and End, with no check that Start ≤ End.
 */
namespace QbXml.Transactions
{
    internal sealed class IndexRange
    {
        // Properties
        public int Start;
        public int End;

        // Constructor
        public IndexRange(int start, int end)
        {
            this.Start = start;
            this.End = end;
        }
    }
}

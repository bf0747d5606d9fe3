/*
 * Line container whose AddLine wraps each incoming value in a new AdjustmentLine and appends it to
 * Lines, so both assigned and parsed values become adjustment lines.
 */
namespace QbXml.Transactions
{
    internal sealed class MemoLineContainer : LineContainer
    {
        internal MemoLineContainer(object owner, string tag, string description, string itemName, string quantity, int mode, int presence, int level)
            : base(owner, tag, description, itemName, quantity, mode, presence, level)
        {
        }

        public override void AddLine(string value)
        {
            Lines.Add(new AdjustmentLine(value));
        }
    }
}

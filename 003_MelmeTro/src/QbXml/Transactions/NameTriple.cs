/*
 * Keeps three strings and supports a shallow clone. Only the string stored as primary is readable
 * from outside, through GetPrimaryText.
 */
namespace QbXml.Transactions
{
    internal sealed class NameTriple : System.ICloneable
    {
        public NameTriple() : this("", "", "")
        {
        }

        private string primary = "";
        private string secondary = "";
        private string tertiary = "";

        /// <summary>
        /// Arguments are stored rotated: the third becomes primary, the first secondary and the
        /// second tertiary. So new NameTriple("a", "b", "c").GetPrimaryText() returns "c".
        /// </summary>
        public NameTriple(string first, string second, string third)
        {
            this.primary = third;
            this.secondary = first;
            this.tertiary = second;
        }

        public object Clone()
        {
            // MemberwiseClone copies the three string references into a new NameTriple.
            object clone = MemberwiseClone();
            return clone;
        }

        public string GetPrimaryText()
        {
            return primary;
        }
    }
}

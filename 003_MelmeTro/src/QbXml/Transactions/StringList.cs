/*
 * Fixed list of ten string slots with a helper that joins a range with spaces; NameParser collects
 * name words in it.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class StringList
    {
        public string[] Items;
        public int Count;

        internal StringList()
        {
            this.Items = new string[10];
            this.Count = 0;
        }

        /// <summary>
        /// Count stops at 9. After nine items, each further Add overwrites Items[9], and Join up to
        /// Count - 1 never reaches that slot.
        /// </summary>
        internal void Add(string item)
        {
            this.Items[this.Count] = item;
            if (this.Count < 9)
            {
                this.Count++;
            }
        }

        /// <summary>
        /// Joins Items[first] through Items[last] inclusive with single spaces. Items[first] is
        /// always read, even when last is less than first.
        /// </summary>
        internal string Join(int first, int last)
        {
            string str = this.Items[first];
            while (first < last)
            {
                first++;
                str = str + " " + this.Items[first];
            }
            return str;
        }
    }
}

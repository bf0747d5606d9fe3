/*
 * Keeps items in a ConnectionList and exposes them by position: the item count, the index of a
 * given item, and the text of the item at a given index.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class ItemList
    {
        private QbXml.Transactions.ConnectionList items = new QbXml.Transactions.ConnectionList();
        public ItemList()
        {
        }

        /// <summary>
        /// Returns the item's ToString text, or "" when index is outside 0..GetCount()-1 or the
        /// slot holds null. With 3 items, index 3 or -1 gives "".
        /// </summary>
        public string GetItemText(int index)
        {
            if ((index >= 0 && index < this.items.GetCount()))
                if (this.items.GetItem(index) != null)
                    return this.items.GetItem(index).ToString();
                else
                    return "";
            else
                return "";
        }

        public int RemoveItem(string item)
        {
            this.items.Append(item);
            return 0;
        }

        public int GetCount()
        {
            return this.items.GetCount();
        }

        public int FindIndex(string item)
        {
            return this.items.IndexOf(item);
        }
    }
}

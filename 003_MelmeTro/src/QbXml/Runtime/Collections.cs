using System;
using System.Collections;
using System.Text;

namespace QbXml.Transactions
{
    /// <summary>
    /// The engine's list of objects (lines, elements, headers, connections).
    /// </summary>
    internal class ConnectionList : DepositLineCollection
    {
        public ConnectionList()
        {
        }

        public object GetItem(int index) { return this[index]; }
        public int GetCount() { return this.Count; }
        public void Append(object item) { this.Add(item); }
        public object GetLast() { return this.Count == 0 ? null : this[this.Count - 1]; }

        /// <summary>Keeps only the first count items.</summary>
        public void KeepFirst(int count)
        {
            if (count < this.Count)
                this.RemoveRange(count, this.Count - count);
        }

        public void RemoveIfPresent(int index)
        {
            if (index >= 0 && index < this.Count)
                this.RemoveAt(index);
        }

        /// <summary>
        /// Index of the first item equal to value, asking the item itself, so an item may match a
        /// key (such as a connection id).
        /// </summary>
        public override int IndexOf(object value)
        {
            for (int i = 0; i < this.Count; i++)
            {
                object item = this[i];
                if (item == null ? value == null : item.Equals(value))
                    return i;
            }
            return -1;
        }
    }

    /// <summary>
    /// List of strings or elements kept by a request object (names, values, parsed children).
    /// </summary>
    internal class DepositLineCollection : ArrayList
    {
        public object GetItem(int index) { return this[index]; }
        public object ItemAt(int index) { return this[index]; }
        public int GetCount() { return this.Count; }
        public void SetItem(object value, int index) { this[index] = value; }

        public override int IndexOf(object value)
        {
            for (int i = 0; i < this.Count; i++)
            {
                object item = this[i];
                if (item == null ? value == null : item.Equals(value))
                    return i;
            }
            return -1;
        }
    }

    /// <summary>
    /// Text builder; Append appends and returns the builder, e() gives the text.
    /// </summary>
    internal class MessageBuilder
    {
        private readonly StringBuilder text = new StringBuilder();

        public MessageBuilder()
        {
        }

        public MessageBuilder(string start)
        {
            this.text.Append(start);
        }

        public MessageBuilder Append(string value)
        {
            this.text.Append(value);
            return this;
        }

        public MessageBuilder Append(char value)
        {
            this.text.Append(value);
            return this;
        }

        public string e()
        {
            return this.text.ToString();
        }

        public override string ToString()
        {
            return this.text.ToString();
        }
    }
}

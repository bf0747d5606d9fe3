/*
 * Stores the command's QuickBooksParameter objects in an ordered, name-keyed collection and
 * exposes them through the ADO.NET DbParameterCollection contract. Every add, lookup, insert and
 * removal goes to the single private keyed collection, so position and name lookups always see the
 * same items. Name-based indexers and SetParameter find a parameter's position by scanning names,
 * then act on that position. Items that are not QuickBooksParameter instances fail at the cast in
 * each method that accepts an object or array.
 */
using System.Collections;
using System.Collections.ObjectModel;
using System.Data.Common;

namespace System.Data.RSSBus.QuickBooks
{
    public class QuickBooksParameterCollection : DbParameterCollection
    {
        /// <summary>
        /// Keeps both insertion order (for index access) and a name dictionary (for
        /// Contains(string) and the string indexer), and KeyedCollection rejects a second item with
        /// an existing name with an ArgumentException.
        /// </summary>
        private readonly KeyedCollection<string, QuickBooksParameter> parameters = new KeyedParameterCollection();

        private sealed class KeyedParameterCollection : KeyedCollection<string, QuickBooksParameter>
        {
            /// <summary>
            /// Each parameter is keyed by its ParameterName.
            /// </summary>
            protected override string GetKeyForItem(QuickBooksParameter item)
            {
                var key = item.ParameterName;
                return key;
            }
        }

        public override int Count
        { 
            get 
            {
                var count = parameters.Count;
                return count;
            } 
        }
        public override bool IsFixedSize 
        { 
            get 
            {
                const bool fixedSize = false;
                return fixedSize;
            } 
        }
        public override bool IsReadOnly 
        { 
            get 
            {
                const bool readOnly = false;
                return readOnly;
            } 
        }
        public override bool IsSynchronized 
        { 
            get 
            {
                const bool isSynchronized = false;
                return isSynchronized;
            } 
        }
        /// <summary>
        /// Returns null, so callers cannot lock on this collection.
        /// </summary>
        public override object SyncRoot 
        {
            get 
            {
                const object syncRoot = null;
                return syncRoot;
            } 
        }

        public QuickBooksParameter this[string name]
        {
            get
            {
                var parameter = (QuickBooksParameter) GetParameter(name);
                return parameter;
            }
            set
            {
                SetParameter(name, value);
            }
        }

        public QuickBooksParameter this[int index]
        {
            get
            {
                var parameter = (QuickBooksParameter) GetParameter(index);
                return parameter;
            }
            set
            {
                SetParameter(index, value);
            }
        }

        /// <summary>
        /// The item is appended, so the index of the new element is the new Count minus one; for
        /// example, adding to a collection of 2 returns 2.
        /// </summary>
        public override int Add(object quickbooksParameter)
        {
            var p = (QuickBooksParameter) quickbooksParameter;

            parameters.Add(p);

            var index = Count - 1;
            return index;
        }

        public QuickBooksParameter Add(string name)
        {
            // The parameter starts with a null value, for callers that fill in Value later.
            var parameter = new QuickBooksParameter(name, null);
            Add(parameter);
            return parameter;
        }

        public QuickBooksParameter AddWithValue(string name, object value)
        {
            var parameter = new QuickBooksParameter(name, value);
            Add(parameter);
            return parameter;
        }

        /// <summary>
        /// Each element is cast as it is enumerated, so elements before a non-QuickBooksParameter
        /// one stay added when the cast throws.
        /// </summary>
        public override void AddRange(Array values)
        {
            foreach (QuickBooksParameter value in values)
            {
                parameters.Add(value);
            }
        }

        public override void Clear()
        {
            parameters.Clear();
        }

        public override bool Contains(string value)
        {
            // Uses the name dictionary rather than a scan.
            var index = parameters.Contains(value);
            return index;
        }

        public override bool Contains(object value)
        {
            foreach (var o in parameters)
            {
                // Compares object references, so a different instance with the same name is not
                // found.
                if (value == o)
                {
                    var contains = true;
                    return contains;
                }
            }
            const bool result = false;
            return result;
        }

        public override void CopyTo(Array array, int index)
        {
            // Element i is written to array slot i + index; with Count 3 and index 1, items land
            // in slots 1, 2 and 3.
            for (var i = 0; i < Count && i < index + array.Length; i++)
            {
                array.SetValue(this[i], i + index);
            }
        }

        public override IEnumerator GetEnumerator()
        {
            var enumerator = parameters.GetEnumerator();
            return enumerator;
        }

        protected override DbParameter GetParameter(string parameterName)
        {
            // A name that is not present throws KeyNotFoundException instead of returning null.
            var parameter = parameters[parameterName];
            return parameter;
        }

        protected override DbParameter GetParameter(int index)
        {
            var parameter = parameters[index];
            return parameter;
        }

        public override int IndexOf(string parameterName)
        {
            // Linear scan with case-sensitive, ordinal string equality; returns -1 when no name
            // matches.
            for (var i = 0; i < Count; ++i)
            {
                if (parameters[i].ParameterName == parameterName)
                {
                    var index = i;
                    return index;
                }
            }
            const int minusOne = -1;
            return minusOne;
        }

        public override int IndexOf(object value)
        {
            var index = parameters.IndexOf((QuickBooksParameter) value);
            return index;
        }

        public override void Insert(int index, object value)
        {
            parameters.Insert(index, (QuickBooksParameter) value);
        }

        public override void Remove(object value)
        {
            parameters.Remove((QuickBooksParameter) value);
        }

        public override void RemoveAt(string parameterName)
        {
            // A missing name yields -1, which RemoveAt rejects with an
            // ArgumentOutOfRangeException.
            parameters.RemoveAt(IndexOf(parameterName));
        }

        public override void RemoveAt(int index)
        {
            parameters.RemoveAt(index);
        }

        protected override void SetParameter(string parameterName, DbParameter value)
        {
            // Replacing in place keeps ordering: with names @a, @b, @c, setting @b removes
            // position 1 and inserts the new value there; an unknown name appends at Count.
            var index = IndexOf(parameterName);
            if (index >= 0)
            {
                parameters.RemoveAt(index);
            }
            else
            {
                index = Count;
            }
            // The new value is inserted under its own ParameterName, which need not equal the name
            // used to find the position.
            Insert(index, value);
        }

        protected override void SetParameter(int index, DbParameter value)
        {
            // KeyedCollection's indexer setter also updates the name dictionary for the replaced
            // slot.
            parameters[index] = (QuickBooksParameter) value;
        }

    }
}

/*
 * Wraps another IEnumerator and maps each element through an ItemSelector delegate as it is read.
 * Iteration itself (MoveNext, Reset) is left to the inner enumerator.
 */
using System.Collections;

namespace QbXml.Transactions
{
    public delegate object ItemSelector(object item);

    internal sealed class ProjectingEnumerator : IEnumerator
    {
        private QbXml.Transactions.ItemSelector selector;
        internal ProjectingEnumerator(IEnumerator inner, QbXml.Transactions.ItemSelector selector)
        {
            this.inner = inner;
            this.selector = selector;
        }

        #region IEnumerator Members

        protected object Project(object item)
        {
            // Null elements skip the selector and come back as null. Non-null elements are mapped
            // again on every read of Current, because nothing is cached.
            return item == null ? null : selector(item);
        }

        public object Current
        {
            get
            {
                return this.Project(this.inner.Current);
            }
        }

        public bool MoveNext()
        {
            return this.inner.MoveNext();
        }

        public void Reset()
        {
            this.inner.Reset();
        }

        #endregion

        private IEnumerator inner = null;
    }
}

/*
 * Keeps a last-in-first-out stack of ints by boxing each pushed value into a LineItemGroupList and
 * treating its last element as the top.
 */
using System.Runtime.CompilerServices;

namespace QbXml.Transactions {
	internal sealed class IntStack {

		private LineItemGroupList items = null;

		public IntStack() {
			this.items = new LineItemGroupList();
		}

		public void Clear() {
			this.items.Clear();
		}

		public void Push( int value ) {
			this.items.Add( (object) value );
		}

		public int Pop() {
			int R = this.Peek();
			// Index count minus one is the element Peek just read.
			this.items.RemoveAt( this.items.GetCount() - 1 );
			return ( int ) R;
		}

		public int Peek() {
			int R = ( int ) this.items.GetLast();
			return ( int ) R;
		}

		public int Size() {
			int R = this.items.GetCount();
			return ( int ) R;
		}

	}

}

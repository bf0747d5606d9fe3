/*
 * Adapts QbXml.Transactions.AuthOption objects to the AuthorizedUser type used by the InQB layer.
 * AuthorizedUser wraps one AuthOption, forwards its properties to the option's getters and
 * setters, and turns QbException into InQBException. AuthorizedUserList is a typed view over an
 * untyped IList: writes unwrap items to the native option, reads wrap them back, and every
 * mutating member first checks the readOnly flag. AuthorizedUserEnumerator applies the same
 * conversion while walking the inner enumerator.
 */
using System;

namespace nsoftware.InQB
{
	
	[System.ComponentModel.TypeConverterAttribute(typeof(System.ComponentModel.ExpandableObjectConverter))] internal class AuthorizedUser : ICloneable, IDisposable, QbXml.Transactions.ICertificateInternals
	{
		
		private QbXml.Transactions.AuthOption authOption = null;
		
		public AuthorizedUser() {  
			this.authOption = new QbXml.Transactions.AuthOption();
		}
		
		/// <summary>
		/// Keeps the given option by reference, so changes made through this wrapper reach the same
		/// object the native list holds.
		/// </summary>
		internal AuthorizedUser(QbXml.Transactions.AuthOption value) {  
			this.authOption = value;
		}
		
		internal QbXml.Transactions.AuthOption Unwrap() {  
			return this.authOption;
		}
		
		/// <summary>
		/// The mode travels as an int. The getter casts the option's integer to AuthModes, and the
		/// setter passes the enum's numeric value.
		/// </summary>
		[System.ComponentModel.DefaultValue(default(AuthModes))] public AuthModes AuthMode {  
			get {
				try {
					return (AuthModes)this.authOption.GetAuthMode();
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
			set {
				try {
					this.authOption.SetAuthMode((int)value);
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
		}
		
		/// <summary>
		/// UserName is kept in the option's value field.
		/// </summary>
		[System.ComponentModel.DefaultValue("")] public string UserName {  
			get {
				try {
					return this.authOption.GetValue();
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
			set {
				try {
					this.authOption.SetValue(value);
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
		}
		
		/// <summary>
		/// Password is kept in the option's description field.
		/// </summary>
		[System.ComponentModel.DefaultValue("")] public string Password {  
			get {
				try {
					return this.authOption.GetDescription();
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
			set {
				try {
					this.authOption.SetDescription(value);
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
		}
		
		/// <summary>
		/// AuthData is kept in the option's name field.
		/// </summary>
		[System.ComponentModel.DefaultValue("")] public string AuthData {  
			get {
				try {
					return this.authOption.GetName();
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
			set {
				try {
					this.authOption.SetName(value);
				}
				catch(QbXml.Transactions.QbException e) {
					throw new InQBException(e);
				}
			}
		}
		
		/// <summary>
		/// Disposes the option only when it implements IDisposable, then drops the reference. A
		/// second call does nothing because the field is already null.
		/// </summary>
		public void Dispose() {  
			if (this.authOption != null && this.authOption is System.IDisposable) {  
				((System.IDisposable)this.authOption).Dispose();
			}
			this.authOption = null;
		}
		
		/// <summary>
		/// Wraps a clone of the option rather than the same object.
		/// </summary>
		public object Clone() {  
			return new AuthorizedUser((QbXml.Transactions.AuthOption)this.authOption.Clone());
		}
		
		/// <summary>
		/// Forwards to the option when it also implements ICertificateInternals. Otherwise it
		/// returns an empty array here, and HasValue returns false.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)] public string[] GetPropertyNames() {  
			string[] rt;
			if (this.authOption is QbXml.Transactions.ICertificateInternals) {  
				rt = ((QbXml.Transactions.ICertificateInternals)this.authOption).GetPropertyNames();
			}
			else {
				rt = new String[0];
			}
			return rt;
		}
		
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)] public bool HasValue() {  
			bool rt;
			if (this.authOption is QbXml.Transactions.ICertificateInternals) {  
				rt = ((QbXml.Transactions.ICertificateInternals)this.authOption).HasValue();
			}
			else {
				rt = false;
			}
			return rt;
		}
	}
	
	/// <summary>
	/// The constructor keeps the given list by reference, so changes made through this view and
	/// through the native list are seen by both.
	/// </summary>
	internal sealed class AuthorizedUserList : System.Collections.Generic.IList<AuthorizedUser>, System.Collections.IList, ICloneable
	{
		
		private System.Collections.IList list = null;
		
		private bool readOnly = false;
		
		internal AuthorizedUserList(System.Collections.IList list, bool readOnly) {  
			this.list = list;
			this.readOnly = readOnly;
		}
		
		public void Add(AuthorizedUser item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.Add(this.CastToNative(item));
		}
		
		public bool Contains(AuthorizedUser item) {  
			return this.list.Contains(this.CastToNative(item));
		}
		
		public int IndexOf(AuthorizedUser item) {  
			return this.list.IndexOf(this.CastToNative(item));
		}
		
		public void Insert(int index, AuthorizedUser item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.Insert(index, this.CastToNative(item));
		}
		
		/// <summary>
		/// Presence is checked before removal because IList.Remove returns nothing; the result is
		/// true only if the unwrapped item was present. Items are compared by their unwrapped
		/// option, so a different wrapper around the same option matches.
		/// </summary>
		public bool Remove(AuthorizedUser item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			bool rt = this.list.Contains(this.CastToNative((object)item));
			this.list.Remove(this.CastToNative(item));
			return rt;
		}
		
		/// <summary>
		/// Copies until either the list or the array runs out, dropping any extra items without
		/// throwing. For example, 5 items into an array of length 4 starting at index 2 copies only
		/// 2. Items from the typed enumerator are already AuthorizedUser, so CastFromNative passes
		/// them through unchanged.
		/// </summary>
		public void CopyTo(AuthorizedUser[] array, int index) {  
			System.Collections.IEnumerator enumerator = this.GetEnumerator();
			while (enumerator.MoveNext() && index < array.Length) {  
				array.SetValue(this.CastFromNative(enumerator.Current), index++);
			}
		}
		
		public System.Collections.Generic.IEnumerator<AuthorizedUser> GetEnumerator() {  
			return new AuthorizedUserEnumerator(this.list.GetEnumerator(), new QbXml.Transactions.ItemSelector(conv1));
		}
		
		public int Add(object item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			return this.list.Add(this.CastToNative(item));
		}
		
		public bool Contains(object item) {  
			return this.list.Contains(this.CastToNative(item));
		}
		
		public int IndexOf(object item) {  
			return this.list.IndexOf(this.CastToNative(item));
		}
		
		public void Insert(int index, object item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.Insert(index, this.CastToNative(item));
		}
		
		object System.Collections.IList.this[int index] {  
			get {
				return this.CastFromNative(this.list[index]);
			}
			set {
				if (this.readOnly) {  
					throw new System.NotSupportedException("Operation prohibited: list is read-only.");
				}
				this.list[index] = this.CastToNative(value);
			}
		}
		
		public void Remove(object item) {  
			if (this.readOnly) {  
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.Remove(this.CastToNative(item));
		}
		
		public void CopyTo(System.Array array, int index) {  
			System.Collections.IEnumerator enumerator = this.list.GetEnumerator();
			while (enumerator.MoveNext() && index < array.Length) {  
				array.SetValue(this.CastFromNative(enumerator.Current), index++);
			}
		}

        /// <summary>
        /// conv1 and conv2 accept both forms. conv1 leaves wrappers as they are and wraps raw
        /// options; conv2 leaves raw options as they are and unwraps wrappers. Any other type fails
        /// its cast with InvalidCastException.
        /// </summary>
        private static object conv1(object v)
        {
            return v is AuthorizedUser ? v : new AuthorizedUser((QbXml.Transactions.AuthOption)v);
        }

        private static object conv2(object v)
        {
            return v is QbXml.Transactions.AuthOption ? v : ((AuthorizedUser)v).Unwrap();
        }

        /// <summary>
        /// Null passes through in both directions. Each read of a raw option builds a new wrapper,
        /// so two reads of one index return distinct AuthorizedUser objects over the same option.
        /// </summary>
        private object CastFromNative(object obj)  { return (obj == null) ? null : conv1(obj); }
        private object CastToNative(object obj)  { return (obj == null) ? null : conv2(obj); }
		
		public int Count {  
			get {
				return this.list.Count;
			}
		}
		
		public bool IsSynchronized {  
			get {
				return this.list.IsSynchronized;
			}
		}
		
		public object SyncRoot {  
			get {
				return this.list.SyncRoot;
			}
		}
		
		public void Clear() {  
			if (this.readOnly) {
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.Clear();
		}
		
		public bool IsFixedSize {  
			get {
				return this.list.IsFixedSize;
			}
		}
		
		public bool IsReadOnly {  
			get {
				return this.readOnly;
			}
		}
		
		public void RemoveAt(int index) {  
			if (this.readOnly) {
				throw new System.NotSupportedException("Operation prohibited: list is read-only.");
			}
			this.list.RemoveAt(index);
		}
		
		System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() {  
			return new QbXml.Transactions.ProjectingEnumerator(this.list.GetEnumerator(), new QbXml.Transactions.ItemSelector(this.CastFromNative));
		}
		
		public AuthorizedUser this[int index] {  
			get {
				return (AuthorizedUser)CastFromNative(this.list[index]);
			}
			set {
				if (this.readOnly) {
					throw new System.NotSupportedException("Operation prohibited: list is read-only.");
				}
				this.list[index] = CastToNative(value);
			}
		}
		
		/// <summary>
		/// Builds a new ConnectionList of unwrapped clones of each element and keeps the same
		/// readOnly flag. Unlike the constructor, the result does not share storage with this list.
		/// </summary>
		public object Clone() {  
			QbXml.Transactions.ConnectionList new_list = new QbXml.Transactions.ConnectionList();
			for (int i = 0; i < this.Count; i++) {  
				new_list.Add(this.CastToNative(this[i].Clone()));
			}
			return new AuthorizedUserList(new_list, this.readOnly);
		}
	}
	
	internal class AuthorizedUserEnumerator : System.Collections.Generic.IEnumerator<AuthorizedUser>, System.Collections.IEnumerator  
	{
		
		private QbXml.Transactions.ItemSelector type_convert;
		
		private System.Collections.IEnumerator _enum = null;
		
		internal AuthorizedUserEnumerator(System.Collections.IEnumerator _enum, QbXml.Transactions.ItemSelector type_convert) {  
			this._enum = _enum;
			this.type_convert = type_convert;
		}

        /// <summary>
        /// Null entries skip the converter and come out as null.
        /// </summary>
        protected object ConvertCurrent(object item)
        {
            return item == null ? null : this.type_convert(item);
        }

		public AuthorizedUser Current {  
			get {
				return (AuthorizedUser)ConvertCurrent(this._enum.Current);
			}
		}
		
		object System.Collections.IEnumerator.Current {  
			get {
				return ConvertCurrent(this._enum.Current);
			}
		}
		
		public bool MoveNext() {  
			return this._enum.MoveNext();
		}
		
		public void Reset() {  
			this._enum.Reset();
		}
		
		/// <summary>
		/// Only drops the reference to the inner enumerator; it does not dispose it.
		/// </summary>
		public void Dispose() {  
			this._enum = null;
		}
	}
}

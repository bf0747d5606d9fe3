using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using System.Security;
using System.Security.Permissions;
using QbXml.Transactions;

namespace nsoftware.InQB {
	/// <summary>
	///   The exception that is thrown when a component error occurs.
	/// </summary>
	[Serializable]
	internal class InQBException : SystemException {

		/// <summary>
		/// -1 stays as the code unless the exception was built from an engine QbException.
		/// </summary>
		private int _ErrorCode = -1;

		/// <summary>
		///   When implemented in a derived class, sets the System.Runtime.Serialization.SerializationInfo with information about the exception.
		/// </summary>
		/// <remarks>
		///   When implemented in a derived class, sets the System.Runtime.Serialization.SerializationInfo with information about the exception.
		/// </remarks>
		/// <param name="info">
		///   System.Runtime.Serialization.SerializationInfo The data to serialize.
		/// </param>
		/// <param name="context">
		///   System.Runtime.Serialization.StreamingContext A specified source or
		///    destination for serialization.
		/// </param>
		[SecurityPermission(SecurityAction.Demand, SerializationFormatter = true)]
		public override void GetObjectData(SerializationInfo info, StreamingContext context) {
			base.GetObjectData(info, context);
			// The error code is saved under the key "code". A deserializing constructor would have
			// to read that same key.
			info.AddValue("code", _ErrorCode);
		}

		public InQBException() : base() {
		}
		
		// Skips past engine exceptions and returns the first exception in the
		// chain that is not one of them, or null if there is none.
		private static Exception _UnwrapSystemException(Exception e) {
			// The chain stops at the first non-engine exception, so InnerException only ever holds
			// a framework or user exception.
			while ((null != e) && (e is QbException))
				e = e.InnerException;
			return e;
		}
		
		/// <summary>
		/// The engine's own description becomes the message, and the engine exception is passed on
		/// so its code can be read.
		/// </summary>
		internal InQBException(QbException ex) : this(ex.ReadDescription(), (System.Exception)ex) {
		}

		/// <summary>
		/// The code is read from innerException before it is unwrapped, because the unwrapped inner
		/// exception no longer holds it.
		/// </summary>
		public InQBException(string message, Exception innerException) : base(message, _UnwrapSystemException(innerException)) {
			if ((null != innerException) && (innerException is QbException))
				_ErrorCode = ((QbException)innerException).ReadErrorCode();
		}

	}

	/// <summary>
	///   The exception that is thrown when a component error occurs.
	/// </summary>
	[Serializable]
	internal class InQBQbconnectorException : InQBException {

		public InQBQbconnectorException() : base() {
		}

		[SecurityPermission(SecurityAction.Demand, SerializationFormatter = true)]
		public override void GetObjectData(SerializationInfo info, StreamingContext context) {
			base.GetObjectData(info, context);
		}


		/// <summary>
		/// Adds no state of its own. It only gives the connector a distinct exception type to
		/// catch.
		/// </summary>
		internal InQBQbconnectorException(QbException ex) : base(ex) {
		}

	}
}

/*
 * Defines an exception that unwraps QbException chains. It takes its message from the
 * QbException's description and keeps that QbException's error code, which GetObjectData writes
 * under "code". The inner exception it records is the first non-QbException further down the
 * chain.
 */
using System;
using System.Runtime.Serialization;
using System.Security.Permissions;
using QbXml.Transactions;

namespace nsoftware.IPWorks {
	[System.Serializable]
	internal class IPWorksException : System.SystemException {
		[System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.Demand, SerializationFormatter=true)]
		public override void GetObjectData(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) {
			base.GetObjectData(info, context);
			info.AddValue("code", this.mcode);
		}
		
		/// <summary>
		/// Stays -1 unless the inner exception passed in is itself a QbException.
		/// </summary>
		private int mcode = -1;
		public IPWorksException() { }
		internal IPWorksException(QbXml.Transactions.QbException e) : this(e.ReadDescription(), e) { }
		private static System.Exception chkException(System.Exception e) {
			while (e != null && e is QbXml.Transactions.QbException)
				e = e.InnerException;
			return e;
		}
		/// <summary>
		/// For example, a QbException wrapping an IOException gives an inner IOException and an
		/// mcode from ReadErrorCode, while an inner ArgumentException leaves mcode at -1.
		/// </summary>
		public IPWorksException(string uMessage, System.Exception uinnerException) : base(uMessage, chkException(uinnerException)) {
			if (uinnerException == null)
				return;
			if (!(uinnerException is QbXml.Transactions.QbException))
				return;
			this.mcode = ((QbXml.Transactions.QbException) uinnerException).ReadErrorCode();
		}
	}
}

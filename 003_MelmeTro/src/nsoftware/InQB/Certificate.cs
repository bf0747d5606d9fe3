/*
 * Wraps a CertificateData object in a certificate type whose properties each forward to one member
 * of the wrapped object and rethrow any QbException as an InQBException, so callers see only this
 * assembly's exception type. The public constructor creates its own CertificateData, while the
 * internal one adopts an existing object, which GetNativeCertificate later hands back by
 * reference. Dispose releases the wrapped object and clears the field, so no other member should
 * be used after it. Clone copies through the wrapped object's own Clone. The two internals queries
 * return empty results when the wrapped object lacks that interface.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using QbXml.Transactions;

namespace nsoftware.InQB {
	/// <summary>
	///   The Certificate type.
	/// </summary>
	[TypeConverter("nsoftware.InQB.ObjectInstanceConverter, nsoftware.InQB.Design, Version=6.0.0.0," +
        " Culture=neutral, PublicKeyToken=cdc168f89cffe9cf")]
	[DesignerSerializer("nsoftware.InQB.ObjectInstanceSerializer, nsoftware.InQB.Design, Version=6.0.0.0, Culture=neutral," +
        " PublicKeyToken=cdc168f89cffe9cf", "System.ComponentModel.Design.Serialization.CodeDomSerializer, System.Desi" +
        "gn, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	internal class Certificate : System.ICloneable, IDisposable, ICertificateInternals {
		/// <summary>
		/// The wrapper's only state. Every property, Clone and the internals queries read it, and
		/// only the constructors and Dispose assign it.
		/// </summary>
		private CertificateData _Certificate = null;

		/// <summary>
		///   Certificate.
		/// </summary>
		public Certificate() {
			// A fresh backing object, owned by this wrapper alone. It starts with whatever
			// CertificateData's own constructor sets.
			_Certificate = new CertificateData();
		}

		// internal
		internal Certificate(CertificateData obj) {
			// Stores the given object as is, without copying, so any other holder of obj sees
			// changes made through this wrapper. A null obj makes later property calls fail with
			// NullReferenceException rather than InQBException.
			_Certificate = obj;
		}

		// internal
		internal CertificateData GetNativeCertificate() {
	        // Returns the reference held in the field, not a copy, so callers can alter or dispose
	        // the state behind this wrapper. After Dispose it returns null.
	        CertificateData obj = _Certificate;
	        return obj;
		}

		/// <summary>
		/// DefaultValue only tells designers and serializers which value counts as unchanged. It
		/// does not set the property, whose real value always comes from the wrapped object.
		/// </summary>
		[DefaultValue("")]
		public string ExportPrivateKey {
	        get {
		        // Only QbException is translated, and the new InQBException keeps its description
		        // and error code. Other exception types pass through untouched, including the
		        // NullReferenceException raised after Dispose.
		        try {
			        return _Certificate.fK();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
        }

		[DefaultValue("")]
		public string AutomaticallyLoadRootAndIntermediateCertificates {
	        get {
		        try {
			        return _Certificate.fE();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
        }

		[DefaultValue("")]
		public string CommonName {
	        get {
		        try {
			        return _Certificate.RL();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        // Setters follow the same pattern. The value goes straight to the wrapped object with
	        // no check here, and any QbException the wrapped object throws surfaces as
	        // InQBException.
	        set {
		        try {
			        _Certificate.Rm(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string Issuer {
	        get {
		        try {
			        return _Certificate.fg();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string IssuerRDN {
	        get {
		        try {
			        return _Certificate.fw();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string SerialNumber {
	        get {
		        try {
			        return _Certificate.fR();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue(false)]
		public bool HasPrivateKey {
	        get {
		        try {
			        return _Certificate.ff();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string PrivateKey {
	        get {
		        try {
			        return _Certificate.fu();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue(0)]
		public int PrivateKeyNumBits {
	        get {
		        try {
			        return _Certificate.ft();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string PublicKey {
	        get {
		        try {
			        return _Certificate.fm();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        _Certificate.Rt(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string CertificateP {
	        get {
		        try {
			        return _Certificate.fA();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string Expiration {
	        get {
		        try {
			        return _Certificate.fO();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string Subject {
	        get {
		        try {
			        return _Certificate.RC();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        _Certificate.RP(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		/// <summary>
		/// The designer default is cstUser. As with the other DefaultValue attributes, the actual
		/// starting value comes from the wrapped object.
		/// </summary>
		[DefaultValue(CertStoreTypes.cstUser)]
		public CertStoreTypes StoreType {
	        get {
		        try {
			        // This is a plain cast with no range check. An int from the wrapped object
			        // that matches no CertStoreTypes member still comes back as an enum value, for
			        // example (CertStoreTypes)99.
			        return (CertStoreTypes)(_Certificate.Rb());
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        // Passes the enum's underlying integer. An arbitrary integer cast to
			        // CertStoreTypes is forwarded too, since nothing checks that it is a defined
			        // member.
			        _Certificate.Rf((int)value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string Password {
	        get {
		        try {
			        return _Certificate.fi();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        _Certificate.Ru(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string IssuerRDNValue {
	        get {
		        try {
			        return _Certificate.Rg();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
		    }
		}

		[DefaultValue("")]
		public string Subjecta {
	        get {
		        try {
			        return _Certificate.fb();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string SubjectRDN {
	        get {
		        try {
			        return _Certificate.fv();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string PrivateKeyBlob {
	        get {
		        try {
			        return _Certificate.fJ();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        _Certificate.RA(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue(0)]
		public int Version {
	        get {
		        try {
			        return _Certificate.fC();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
	        set {
		        try {
			        _Certificate.RO(value);
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string SignatureAlgorithm {
	        get {
		        try {
			        return _Certificate.fs();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		[DefaultValue("")]
		public string PublicKeyAlgorithm {
	        get {
		        try {
			        return _Certificate.fP();
		        } catch(QbException ex) {
			        throw new InQBException(ex);
		        }
	        }
		}

		/// <summary>
		///   Disposes of the certificate.
		/// </summary>
		public void Dispose() {
			// The wrapped object is disposed only if it implements IDisposable. Calling Dispose
			// twice causes no error, because the second call finds the field null and only clears
			// it again.
			if ((_Certificate != null) && (_Certificate is System.IDisposable)) {
				((System.IDisposable)_Certificate).Dispose();
			}
			// Clearing the field drops only this wrapper's reference. Other holders, obtained
			// through GetNativeCertificate or the internal constructor, keep theirs.
			_Certificate = null;
		}

		///<summary> Creates a new object that is a copy of the current instance.</summary>
		///<returns> A new Certificate object that is a copy of this instance.</returns>
		public object Clone() {
            // Wraps whatever CertificateData.Clone returns in a new wrapper through the internal
            // constructor, so how deep the copy goes depends on that Clone. After Dispose this
            // throws NullReferenceException.
            object tmp = new Certificate((CertificateData)_Certificate.Clone());
            return tmp;
        }

		/// <summary>
		/// EditorBrowsableState.Never hides the method from IntelliSense, but it stays callable.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public String[] GetInternalNames() {
            String[] tmp;
            // An is test is false for null. So after Dispose, or when the wrapped object lacks the
            // interface, this returns an empty array instead of throwing.
            if (_Certificate is ICertificateInternals)
                tmp = ((ICertificateInternals)_Certificate).GetInternalNames();
            else
                tmp = new String[0];
            return tmp;
        }

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public bool HasInternalFlag() {
            bool tmp;
            // Uses the same fallback as GetInternalNames: it returns false when the field is null
            // or the wrapped object lacks ICertificateInternals.
            if (_Certificate is ICertificateInternals)
                tmp = ((ICertificateInternals)_Certificate).HasInternalFlag();
            else
                tmp = false;
            return tmp;
        }
	}
}

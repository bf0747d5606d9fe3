using System;
using System.Security.Cryptography.X509Certificates;

namespace QbXml.Transactions
{
    /// <summary>
    /// A certificate as the components use it, over X509Certificate2. The accessors pair with
    /// the Certificate properties by call: RL/Rm common name (subject name), fg issuer,
    /// fw issuer RDN, fR serial number, ff has private key, fu private key (XML), ft key size,
    /// fm/Rt public key, fA certificate (Base64), fO expiration, RC/RP subject, Rb/Rf store
    /// type, fi/Ru password, Rg issuer RDN value, fb subject (simple name), fv subject RDN,
    /// fJ/RA private key blob, fC/RO version, fs signature algorithm, fP public key algorithm;
    /// fK the PFX export and fE the chain status.
    /// </summary>
    internal sealed class CertificateData : ICloneable, IDisposable, ICertificateInternals
    {
        private X509Certificate2 certificate;
        private string subject = "";
        private string commonName = "";
        private string password = "";
        private string publicKey = "";
        private string privateKeyBlob = "";
        private int storeType;
        private int version;

        public CertificateData()
        {
        }

        /// <summary>
        /// A certificate of the given store type from its encoded bytes (DER, or PFX with the
        /// password); the subject is kept as given.
        /// </summary>
        public CertificateData(int storeType, byte[] encoded, string password, string subject)
        {
            this.storeType = storeType;
            this.password = password ?? "";
            this.subject = subject ?? "";
            if (encoded != null && encoded.Length > 0)
            {
                try
                {
                    certificate = new X509Certificate2(encoded, this.password, X509KeyStorageFlags.Exportable);
                }
                catch (System.Security.Cryptography.CryptographicException ex)
                {
                    throw new QbException(ex, 270, "Cannot load certificate: " + ex.Message);
                }
            }
        }

        public object Clone()
        {
            CertificateData copy = (CertificateData)MemberwiseClone();
            if (certificate != null)
                copy.certificate = new X509Certificate2(certificate);
            return copy;
        }

        public void Dispose()
        {
            if (certificate != null)
                certificate.Reset();
            certificate = null;
        }

        internal X509Certificate2 GetCertificate()
        {
            return certificate;
        }

        public string fK()
        {
            if (certificate == null || !certificate.HasPrivateKey)
                return "";
            return Convert.ToBase64String(certificate.Export(X509ContentType.Pfx, password));
        }

        public string fE()
        {
            if (certificate == null)
                return "";
            X509Chain chain = new X509Chain();
            return chain.Build(certificate) ? "Valid" : "Invalid";
        }

        public string RL() { return certificate != null ? certificate.GetNameInfo(X509NameType.SimpleName, false) : commonName; }
        public void Rm(string value) { commonName = value ?? ""; }
        public string fg() { return certificate != null ? certificate.GetNameInfo(X509NameType.SimpleName, true) : ""; }
        public string fw() { return certificate != null ? certificate.Issuer : ""; }
        public string fR() { return certificate != null ? certificate.SerialNumber : ""; }
        public bool ff() { return certificate != null && certificate.HasPrivateKey; }
        public string fu() { return certificate != null && certificate.HasPrivateKey ? certificate.PrivateKey.ToXmlString(false) : ""; }
        public int ft() { return certificate != null ? certificate.PublicKey.Key.KeySize : 0; }
        public string fm() { return certificate != null ? Convert.ToBase64String(certificate.GetPublicKey()) : publicKey; }
        public void Rt(string value) { publicKey = value ?? ""; }
        public string fA() { return certificate != null ? Convert.ToBase64String(certificate.RawData) : ""; }
        public string fO() { return certificate != null ? certificate.NotAfter.ToString("dd-MMM-yyyy HH:mm:ss") : ""; }
        public string RC() { return certificate != null ? certificate.Subject : subject; }
        public void RP(string value) { subject = value ?? ""; }
        public int Rb() { return storeType; }
        public void Rf(int value) { storeType = value; }
        public string fi() { return password; }
        public void Ru(string value) { password = value ?? ""; }
        public string Rg() { return certificate != null ? certificate.IssuerName.Name : ""; }
        public string fb() { return certificate != null ? certificate.GetNameInfo(X509NameType.SimpleName, false) : ""; }
        public string fv() { return certificate != null ? certificate.SubjectName.Name : subject; }
        public string fJ() { return privateKeyBlob; }
        public void RA(string value) { privateKeyBlob = value ?? ""; }
        public int fC() { return certificate != null ? certificate.Version : version; }
        public void RO(int value) { version = value; }
        public string fs() { return certificate != null ? certificate.SignatureAlgorithm.FriendlyName : ""; }
        public string fP() { return certificate != null ? certificate.PublicKey.Oid.FriendlyName : ""; }

        public string[] GetInternalNames()
        {
            return new string[] { "Subject", "Issuer", "SerialNumber", "Expiration", "PublicKey" };
        }

        public bool HasInternalFlag()
        {
            return ff();
        }
    }
}

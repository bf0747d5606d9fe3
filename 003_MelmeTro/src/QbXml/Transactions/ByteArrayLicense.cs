// Stands in for the licence service's licence object: a licence that carries a key as bytes (with a trailing NUL)
// or none at all. It holds what it is given and grants nothing; the key is checked by LicenseKeyService.

using System.ComponentModel;
using System.Text;

namespace QbXml.Transactions
{
    internal sealed class ByteArrayLicense : License
    {
        private byte[] data;

        public ByteArrayLicense(byte[] data)
        {
            this.data = data;
        }

        public override string LicenseKey
        {
            get { return data == null ? null : Encoding.Default.GetString(data).TrimEnd('\0'); }
        }

        public override void Dispose()
        {
            data = null;
        }
    }
}

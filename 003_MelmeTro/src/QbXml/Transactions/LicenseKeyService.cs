// Stands in for the licence service that the ADO.NET provider (product 1) and the Qbconnector component
// (product 14) ask for their keys. It accepts no key: it makes none, and every check refuses with a
// LicenseException, whatever key, setting, date or class it is given.

using System;
using System.ComponentModel;

namespace QbXml.Transactions
{
    internal static class LicenseKeyService
    {
        /// <summary>No result: no key was made or accepted. (1 to 30 would be the days of a limited licence.)</summary>
        internal const int NoLicense = -1;

        /// <summary>Derives the runtime key of a product from the development licence: there is none, so no key.</summary>
        internal static string Nw(int productId, Type type, ref int result)
        {
            result = NoLicense;
            return null;
        }

        /// <summary>Same as <see cref="Nw"/> for the components.</summary>
        internal static string GetLicenseKeyRuntime(int productId, Type type, ref int result)
        {
            result = NoLicense;
            return null;
        }

        /// <summary>Checks a runtime key of a product; result receives the verdict. Every key is refused.</summary>
        internal static void g(int productId, Type type, string key, ref int result)
        {
            result = NoLicense;
            throw new LicenseException(type, null, "No valid licence was found for " + type.FullName + ": the runtime licence key was not accepted.");
        }

        /// <summary>Same as <see cref="g"/> for the components.</summary>
        internal static void CheckKeyRuntime(int productId, Type type, string key, ref int result)
        {
            g(productId, type, key, ref result);
        }
    }
}

/*
 * Signals a malformed name; NameParser.Parse catches it.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class NameParseException : Exception
    {
        public NameParseException()
        {
        }
    }
}

// Stands in for the integration engine's plug-in API: the error an operation or formatter reports.
// MIRORELException (MIRORELException.cs) is the same error under the engine's other name.

using System;

namespace MelmeTro
{
    public class RSBException : Exception
    {
        private string code;

        public RSBException(string code, string message) : base(message)
        {
            this.code = code;
        }

        /// <summary>The error code given by the thrower.</summary>
        public string GetCode()
        {
            return code;
        }
    }
}

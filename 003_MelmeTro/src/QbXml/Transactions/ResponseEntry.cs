/*
 * Holds one parsed reply element as a pair: an object type label and the reply XML.
 * ListRequest.ParseResults creates one per reply element. Clone is shallow, but both fields are
 * immutable strings.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class ResponseEntry : System.ICloneable
    {
        // Properties
        private string responseXml = "";
        private string objectType = "";

        // Constructor
        public ResponseEntry() : this("", "")
        {
        }

        public ResponseEntry(string objectType, string responseXml)
        {
            this.responseXml = responseXml;
            this.objectType = objectType;
        }

        // Methods
        public object Clone()
        {
            object result = MemberwiseClone();
            return result;
        }

        public string GetResponseXml()
        {
            string result = this.responseXml;
            return result;
        }
    }
}

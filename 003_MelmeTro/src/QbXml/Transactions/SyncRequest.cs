/*
 * Holds the settings and outcome of one synchronous request as public fields, with strings
 * defaulting to empty and numeric codes to 0 or -1. Equality and hashing depend only on
 * RequestXml, so two instances with the same XML but different settings count as equal.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class SyncRequest
    {
        public string SessionId;
        public string Token;
        public string ApplicationId;
        public string ApplicationName;
        public string CompanyFile;
        public string Result;
        public string QbxmlVersion;
        public string RecordFile;
        public string Digest;
        public string EndpointUrl;
        public string UserName;
        public string RequestXml;
        public string Ticket = "";//ticket
        public int InteractionMode = 0;
        public int Flags = 0;
        public int ErrorCode = -1;
        public int StatusCode = -1;
        public int MaxResults = -1;

        public SyncRequest()
        {
            RequestXml = "";
            InteractionMode = 0;
            ErrorCode = -1;
            StatusCode = -1;
            Ticket = "";
            Flags = 0;
            // The chained assignment sets every string field, including RequestXml, to empty so
            // none starts null.
            SessionId = Token = ApplicationId = ApplicationName = CompanyFile = Result = QbxmlVersion = RecordFile = Digest = EndpointUrl = UserName = RequestXml = "";
        }
        public SyncRequest(string requestXml, int interactionMode)
        {
            this.RequestXml = requestXml;
            InteractionMode = interactionMode;            
            ErrorCode = -1;
            StatusCode = -1;
            MaxResults = -1;
            Ticket = "";
            Flags = 0;
            // RequestXml keeps the argument as passed, so a null argument makes Equals and
            // GetHashCode throw.
            SessionId = Token = ApplicationId = ApplicationName = CompanyFile = Result = QbxmlVersion = RecordFile = Digest = EndpointUrl = UserName = "";
        }
        /// <summary>
        /// A string argument is compared with RequestXml, so Equals("&lt;QBXML/&gt;") is true when
        /// RequestXml is "&lt;QBXML/&gt;"; other types return false.
        /// </summary>
        public override bool Equals(object obj)
        {
            if (obj == null)
            {
                return false;
            }

            if (obj is string)
            {
                if (this.RequestXml.Equals(obj))
                    return true;
            }
            if (obj is SyncRequest)
                return this.RequestXml.Equals(((SyncRequest)obj).RequestXml);
            return false;
        }

        /// <summary>
        /// Hashing RequestXml alone keeps this consistent with Equals for SyncRequest arguments.
        /// </summary>
        public override int GetHashCode()
        {
            return this.RequestXml.GetHashCode();
        }
    }
}

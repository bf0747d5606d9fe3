/*
 * Provider exception that carries a numeric code next to a message prefixed with that code, and
 * keeps the code across serialization.
 */
namespace System.Data.RSSBus.QuickBooks {
using QbXml.Transactions;

using System;
using System.Data;
using System.Runtime.Serialization;
   [Serializable]
public class QuickBooksException : System.Data.Common.DbException {
   internal int ErrorCode;
     /// <summary>
     /// Code 240 gives a message that starts with [240] followed by the text.
     /// </summary>
     public QuickBooksException(int code, string message) : base("[" + code + "] " + message) {
      ErrorCode = code;
   }

     public QuickBooksException(int code, string message, Exception innerException) : base("[" + code + "] " + message, innerException) {
      ErrorCode = code;
   }

   /// <summary>
   /// Reads the code under the key "code", the same key GetObjectData writes; the two must stay in
   /// step.
   /// </summary>
   protected QuickBooksException(SerializationInfo info, StreamingContext ctxt) : base(info, ctxt) {
      ErrorCode = (int)info.GetValue("code", typeof(int));
   }

   [System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags=System.Security.Permissions.SecurityPermissionFlag.SerializationFormatter)]
   public override void GetObjectData(SerializationInfo info, StreamingContext context) {
      info.AddValue("code", ErrorCode);
      base.GetObjectData(info, context);
   }
}
}

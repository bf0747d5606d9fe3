/*
 * Builds QuickBooksException instances in three ways: from a numeric code whose text comes from
 * the fixed table in GetErrorMessage, from a caller-supplied message, or by adapting another
 * exception. The command class calls CreateException(240) when no connection is set. It calls
 * WrapException(500, ...) around reader setup, so a QuickBooksException thrown deeper keeps its
 * own code and is not wrapped again.
 */
namespace QbXml.Transactions {
using System;
internal static class ErrorFactory {
   public static System.Data.RSSBus.QuickBooks.QuickBooksException CreateException(int code) {
      System.Data.RSSBus.QuickBooks.QuickBooksException result = new System.Data.RSSBus.QuickBooks.QuickBooksException(code, GetErrorMessage(code));
      return result;
   }

   public static System.Data.RSSBus.QuickBooks.QuickBooksException CreateExceptionWithMessage(int code, string message) {
      System.Data.RSSBus.QuickBooks.QuickBooksException result = new System.Data.RSSBus.QuickBooks.QuickBooksException(code, message);
      return result;
   }

   /// <summary>
   /// An inner QuickBooksException is returned as is, and code and message are ignored; for
   /// example, a [240] error stays [240] instead of becoming [500]. Any other exception is wrapped
   /// with the given code and kept as InnerException.
   /// </summary>
   public static System.Data.RSSBus.QuickBooks.QuickBooksException WrapException(int code, string message, Exception inner) {
      System.Data.RSSBus.QuickBooks.QuickBooksException result;
      if ((inner is System.Data.RSSBus.QuickBooks.QuickBooksException)) {
      result = (System.Data.RSSBus.QuickBooks.QuickBooksException) inner;
      } else {
         result = new System.Data.RSSBus.QuickBooks.QuickBooksException(code, message, inner);
      }
      return result;
   }

   /// <summary>
   /// Always uses code 500 and the inner message, so inner must not be null.
   /// </summary>
   public static System.Data.RSSBus.QuickBooks.QuickBooksException FromException(Exception inner) {
      System.Data.RSSBus.QuickBooks.QuickBooksException result = new System.Data.RSSBus.QuickBooks.QuickBooksException(500, inner.Message, inner);
      return result;
   }

   /// <summary>
   /// Codes missing from the table, such as 100 or 400, fall to the default branch and get no
   /// message text.
   /// </summary>
   public static string GetErrorMessage(int code) {
string message;
switch (code) {
case 101: {
message = "The command could not be executed within the specified timeout."; break;}
case 200: {
message = "The connection is already open."; break;}
case 201: {
message = "Cannot execute a command on a closed connection."; break;}
case 240: {
message = "You must specify a connection object before executing the command."; break;}
case 300: {
message = "Cannot read a closed data reader."; break;}
case 301: {
message = "Cannot access values on result set without calling Read() at least once."; break;}
case 302: {
message = "Cannot read past the last record in the result set."; break;}
case 450: {
message = "The specified command cannot be executed when offline."; break;}
case 401: {
message = "This method or property cannot be called on Null values."; break;}
default: {
message = ""; break;}
}
return message;
}
}
}

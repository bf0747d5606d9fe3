/*
 * Carries an integer error code alongside the message and turns any exception into that form. The
 * wrapping constructors derive both the code and the text from the inner exception, and the static
 * helpers read them back from any Exception.
 */
using System;
using System.Net.Sockets;

namespace QbXml.Transactions
{
    internal class QbException : Exception
    {
        public static string GetMessageOf(Exception error)
        {
            return error.Message;
        }

        public static int GetErrorCode(Exception error)
        {
            return ResolveErrorCode(error);
        }

        /// <summary>
        /// QbException codes pass through, a SocketException keeps its ErrorCode, and anything
        /// else, null included, yields 700.
        /// </summary>
        private static int ResolveErrorCode(Exception error)
        {
            if (error is QbException)
                return ((QbException)error).ReadErrorCode();
            if (error is SocketException)
                return ((SocketException)error).ErrorCode;
            return 700;
        }

        /// <summary>
        /// Errors that are not QbExceptions become "System error: " followed by their message; a
        /// SocketException with message "x" gives "System error: x".
        /// </summary>
        private static string DescribeError(Exception error)
        {
            if (error is QbException)
                return ((QbException)error).ReadDescription();
            return "System error: " + GetMessageOf(error);
        }

        private int errorCode = 0;

        public QbException(Exception inner, int code, string message) : base(message, inner)
        {
            this.errorCode = code;
        }

        public QbException(int code, string message) : this(null, code, message)
        {
        }

        /// <summary>
        /// An exception created from a message alone carries code 0.
        /// </summary>
        public QbException(string message) : this(0, message)
        {
        }

        public QbException(Exception inner, string message) : this(inner, ResolveErrorCode(inner), message)
        {
        }

        /// <summary>
        /// Both the code and the text come from inner, so a wrapped QbException keeps its own code
        /// and description.
        /// </summary>
        public QbException(Exception inner) : this(inner, DescribeError(inner))
        {
        }

        public virtual int ReadErrorCode()
        {
            return errorCode;
        }

        public virtual string ReadDescription()
        {
            return Message;
        }
    }
}

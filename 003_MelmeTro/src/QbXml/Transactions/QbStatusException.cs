/*
 * Defines an exception that carries a numeric code and a message to QbException, plus an optional
 * detail string. Two static tables work alongside it: MapToLegacyCode turns status codes into
 * three-digit codes, and GetErrorText turns codes into English text. The int-only constructor
 * takes its message from GetErrorText, so a caller can throw by code alone. Of MapToLegacyCode's
 * results, only 651 to 655 have text in GetErrorText; all others read "Unknown.".
 */
namespace QbXml.Transactions
{
    internal sealed class QbStatusException : QbException
    {
        /// <summary>
        /// Translates a status code through a fixed table, and any code not listed, including 0 or
        /// a negative, yields 899. The map is not one-to-one, since 3130 and 3140 both give 808, so
        /// a result cannot always be traced back to a single input.
        /// </summary>
        internal static int MapToLegacyCode(int statusCode)
        {
            switch (statusCode)
            {
                case 1000: return 801;
                case 1010: return 802;
                // The 2000–2040 block lands on 651–655, the only results GetErrorText has text
                // for; for example, 2010 gives 652, which reads "Access not authorized.".
                case 2000: return 651;
                case 2010: return 652;
                case 2020: return 653;
                case 2030: return 654;
                case 2040: return 655;
                case 3000: return 803;
                case 3090: return 804;
                case 3100: return 805;
                // 3101 maps to 806, within the 8xx
                // range used by its neighbours.
                case 3101: return 806;
                case 3120: return 807;
                case 3130: return 808;
                case 3140: return 808;
                // 3170 gives 819, which is out of step with the ascending 809–818 results of the
                // codes listed after it.
                case 3170: return 819;
                case 3175: return 809;
                case 3180: return 810;
                case 3200: return 811;
                case 3205: return 812;
                case 3220: return 813;
                case 3231: return 814;
                case 3240: return 815;
                case 3250: return 816;
                case 3260: return 817;
                case 3280: return 818;
                default: return 899;
            }
        }

        /// <summary>
        /// Looks up fixed text for a code, and any code absent from the list, such as 899 or the
        /// 8xx results of MapToLegacyCode, returns "Unknown.".
        /// </summary>
        internal static string GetErrorText(int code)
        {
            switch (code)
            {
                case 0: return "No error.";
                case 101: return "String too long.";
                case 102: return "Tax identity must be in format ##-#######. (If working with the Canadian edition please set QBXMLVersion first.)";
                case 103: return "Invalid date format.";
                case 104: return "Invalid value for enumerated field.";
                case 105: return "Invalid integer.";
                case 106: return "Invalid dollar amount.";
                case 107: return "Invalid boolean value (must be 'true' or 'false').";
                case 108: return "Invalid number.";
                case 109: return "Valid US address with City, State, Zip must be specified for 1099 Vendors.";
                case 110: return "Bad string format.";
                case 201: return "Required field unspecified.";
                case 301: return "Array line count must be nonnegative.";
                case 302: return "Array index out of bounds.";
                case 303: return "Invalid field index.";
                case 304: return "Unknown query field.";
                case 401: return "Field not accessible as a special field.";
                case 402: return "Write access attempted of readonly field.";
                case 403: return "Read access attempted of writeonly field.";
                case 501: return "Only one of BalanceMinimum and BalanceMaximum may be specified.";
                case 601: return "Could not access QuickBooks.";
                case 602: return "Could not open specified file.";
                case 603: return "The version of QuickBooks currently being used is not supported.";
                case 604: return "QuickBooks has not been installed properly.";
                case 605: return "The specified file was of an incorrect version.";
                case 606: return "Could not start QuickBooks. (Possible solution: If QuickBooks is not running you must specify a CompanyFile.)";
                case 607: return "QuickBooks is open in a mode different than the one requested.";
                case 608: return "QuickBooks cannot currently be accessed.";
                case 609: return "An application name must be specified.";
                case 610: return "A file name must be specified if one is not currently open in QuickBooks.";
                case 611: return "Access denied.";
                case 612: return "QuickBooks is busy and cannot open your application in the mode requested.";
                case 613: return "A company file must be open for this operation.";
                case 699: return "The connection to QuickBooks has failed for an unknown reason.";
                case 701: return "QuickBooks does not have a record of the specified message.";
                case 702: return "The object requested does not exist in QuickBooks.";
                case 651: return "Authentication failed.";
                case 652: return "Access not authorized.";
                case 653: return "Session authentication is required before connecting.";
                case 654: return "Unsupported signon version.";
                case 655: return "An internal QuickBooks Online error has occurred.";
                default: return "Unknown.";
            }
        }

        /// <summary>
        /// Stays empty unless the three-argument constructor supplies a value.
        /// </summary>
        internal string detail = "";

        /// <summary>
        /// Uses code 999, which GetErrorText does not list, paired with the same text its default
        /// branch returns.
        /// </summary>
        public QbStatusException() : base(999, "Unknown.")
        {
        }

        public QbStatusException(int code, string message) : base(code, message)
        {
        }

        public QbStatusException(int code, string message, string detail) : base(code, message)
        {
            this.detail = detail;
        }

        /// <summary>
        /// Takes its message from GetErrorText, so new QbStatusException(103) carries "Invalid date
        /// format." and any unlisted code carries "Unknown.".
        /// </summary>
        public QbStatusException(int code) : base(code, GetErrorText(code))
        {
        }
    }
}

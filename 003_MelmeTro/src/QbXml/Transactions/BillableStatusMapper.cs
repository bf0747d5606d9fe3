/*
 * Converts between four billable-status words and the integer codes 0 to 3 in both directions, and
 * raises ProviderException for anything outside that set. ParseBillableStatus matches
 * case-insensitively and FormatBillableStatus returns upper-case text, so formatting then parsing
 * any code from 0 to 3 gives back the same code.
 */
using System;

using MelmeTro;

namespace QbXml.Transactions
{
    internal sealed class BillableStatusMapper
    {
        public static int ParseBillableStatus(String status)
        {
            // The value -1 matches no branch, so it marks that no word was recognized. For
            // example, "Billable" lowers to "billable" and yields 1, while "paid" leaves -1 and
            // throws.
            int code = -1;
            int result;
            // A null status makes ToLower throw NullReferenceException before the
            // ProviderException check is reached. ToLower also follows the current culture.
            if (status.ToLower().Equals("empty"))
            {
                code = 0;
            }
            else if (status.ToLower().Equals("billable"))
            {
                code = 1;
            }
            else if (status.ToLower().Equals("notbillable"))
            {
                code = 2;
            }
            else if (status.ToLower().Equals("hasbeenbilled"))
            {
                code = 3;
            }

            if (code == -1)
            {
                throw new ProviderException("Invalid BillableStatus value [" + status + "]");
            }

            result = code;

            return result;
            
        }

        public static string FormatBillableStatus(int status)
        {
            String text = "";

            if (status == 0)
            {
                text = "EMPTY";
            }
            else if (status == 1)
            {
                text = "BILLABLE";
            }
            else if (status == 2)
            {
                text = "NOTBILLABLE";
            }
            else if (status == 3)
            {
                text = "HASBEENBILLED";
            }

            // Codes outside 0 to 3, for example 4 or -1, match no branch, so text keeps its
            // initial value and this throws. A code of 2 gives "NOTBILLABLE".
            if (text.Equals(""))
            {
                throw new ProviderException("Invalid Billable Status value[" + status + "].");
            }

            return text;
        }
    }

}

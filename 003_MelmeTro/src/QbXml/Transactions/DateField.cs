/*
 * Stores a transaction date as text and checks it when it is assigned. SetValue2 trims the input
 * and passes it to NormalizeDate. NormalizeDate sends slash-separated dates, and dash dates whose
 * first dash is within the first three characters, to ReorderDate, which rebuilds them year-first.
 * The result must then be exactly four digits, a dash, two digits, a dash and two digits, or
 * status 0x67 is thrown. Input equal to DefaultValue2 is stored without any of these steps.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class DateField : TextField
    {
        internal DateField() { this.DefaultValue2 = ""; }
        internal DateField(object owner, string defaultValue, string name, string tag, int kind, int usage, int level) : base(owner, defaultValue, name, tag, kind, usage, level)
        {
            // 0 means no cap in the inherited TextField length check; this class's own SetValue2
            // requires exactly ten characters instead.
            this.MaxLength = 0;
        }

        /// <summary>
        /// Splits on the first two separators and returns the parts as year, first, second, padding
        /// one-digit parts with a leading zero and a two-digit year with "20". Example "3/7/24":
        /// the separators are at 1 and 3, so the parts become "03", "07" and "2024", giving
        /// "2024-03-07". Text with fewer than two separators comes back unchanged.
        /// </summary>
        private string ReorderDate(string text, char separator)
        {
            string str = "";
            string str2 = "";
            string str3 = "";
            string str4 = "";
            int length = text.IndexOf(separator);
            int num2 = text.IndexOf(separator, length + 1);
            if (num2 == -1)
            {
                return text;
            }
            if (length == 1)
            {
                str3 = "0";
            }
            str3 = str3 + StringUtil.Substring(text, 0, length);
            if ((num2 - length) == 2)
            {
                str4 = "0";
            }
            str4 = str4 + StringUtil.Substring(text, length + 1, num2);
            if ((text.Length - num2) == 3)
            {
                str2 = "20";
            }
            return (str2 + StringUtil.Substring(text, num2 + 1) + "-" + str3 + "-" + str4);
        }

        private string NormalizeDate(string text)
        {
            string str;
            if (text.IndexOf('/') != -1)
            {
                return this.ReorderDate(text, '/');
            }
            // A dash within the first three characters marks a month-first form such as "3-7-24".
            // A year-first "2024-03-07" has its first dash at index 4 and passes through as is.
            if ((text.IndexOf('-') < 3) && (text.IndexOf('-') > -1))
            {
                return this.ReorderDate(text, '-');
            }
            str = text;
            return str;
        }

        internal override void SetValue2(string value)
        {
            if (value == null)
            {
                throw new QbStatusException(0x67, "Bad date format. Dates may be YYYY-MM-DD.");
            }
            // The default is compared before trimming, so only an exact match skips validation.
            // Blank text that differs from the default trims to "" and then fails the length
            // check.
            if (!value.Equals(this.DefaultValue2))
            {
                value = value.Trim();
                value = this.NormalizeDate(value);
                bool flag = true;
                // Only the layout is checked, not whether the month or day is in range, so
                // "2024-13-45" is accepted.
                if (value.Length != 10)
                {
                    flag = false;
                }
                else
                {
                    for (int i = 0; i < 4; i++)
                    {
                        if ((value[i] < '0') || (value[i] > '9'))
                        {
                            flag = false;
                        }
                    }
                    for (int j = 5; j < 7; j++)
                    {
                        if ((value[j] < '0') || (value[j] > '9'))
                        {
                            flag = false;
                        }
                    }
                    for (int k = 8; k < 10; k++)
                    {
                        if ((value[k] < '0') || (value[k] > '9'))
                        {
                            flag = false;
                        }
                    }
                    if (value[4] != '-')
                    {
                        flag = false;
                    }
                    if (value[7] != '-')
                    {
                        flag = false;
                    }
                }
                if (!flag)
                {
                    throw new QbStatusException(0x67, "Bad date format " + value + ". Dates may be YYYY-MM-DD.");
                }
            }
            this.Value = value;
        }
    }
}

/*
 * Holds a vendor tax identifier and checks its layout when it is assigned. SetValue2 stores the
 * trimmed text with no format check for regional editions or for connections that support 6.0.
 * Otherwise, a value other than the default must, once trimmed, be two digits, a dash and seven
 * digits, or three digits, a dash, two digits, a dash and four digits; anything else throws status
 * 0x66. SetValue stores any text without checks.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class TaxIdentityField : TextField
    {
        internal TaxIdentityField(object owner, string defaultValue, string name, string tag, int kind, int usage, int level) : base(owner, defaultValue, name, tag, kind, usage, level)
        {
            this.MaxLength = 0;
        }

        internal override void SetValue(string value)
        {
            this.Value = value;
        }

        internal override void SetValue2(string value)
        {
            if (value == null)
            {
                throw new QbStatusException(0x66);
            }
            if (this.IsRegionalEdition())
            {
                this.Value = value.Trim();
            }
            else if (((QbConnection) this.GetOwner()).IsVersionSupported("6.0"))
            {
                this.Value = value.Trim();
            }
            else if (!value.Equals(this.DefaultValue2))
            {
                bool flag = true;
                string str = value.Trim();
                // Example: "12-3456789" passes the ten-character check and "123-45-6789" passes
                // the eleven-character one; "1234567" is rejected here outright.
                if (str.Length < 10)
                {
                    throw new QbStatusException(0x66);
                }
                if (str.Length != 10)
                {
                    flag = false;
                }
                else
                {
                    for (int i = 0; i < 10; i++)
                    {
                        if (i == 2)
                        {
                            flag = flag && (str[2] == '-');
                        }
                        else
                        {
                            flag = flag && ((str[i] >= '0') && (str[i] <= '9'));
                        }
                    }
                }
                if (!flag && (str.Length == 11))
                {
                    flag = true;
                    for (int j = 0; j < 11; j++)
                    {
                        if ((j == 3) || (j == 6))
                        {
                            flag = flag && (str[j] == '-');
                        }
                        else
                        {
                            flag = flag && ((str[j] >= '0') && (str[j] <= '9'));
                        }
                    }
                }
                if (!flag)
                {
                    throw new QbStatusException(0x66);
                }
                // Validation ran on the trimmed copy, but the untrimmed input string, surrounding
                // spaces included, is what gets stored.
                this.Value = value;
            }
            else
            {
                this.Value = value;
            }
        }
    }
}

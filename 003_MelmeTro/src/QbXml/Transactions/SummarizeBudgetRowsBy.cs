/*
 * Represents the budget row groupings as shared XmlSection instances tagged
 * "SummarizeBudgetRowsBy", where None means no grouping. Parse maps text to one of the four
 * instances regardless of case, GetAllNames returns their cached list, and IsEnabled tells None
 * apart from the real choices.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class SummarizeBudgetRowsBy : XmlSection
    {
        public static readonly SummarizeBudgetRowsBy Class = new SummarizeBudgetRowsBy("Class");
        public static readonly SummarizeBudgetRowsBy Customer = new SummarizeBudgetRowsBy("Customer");
        public static readonly SummarizeBudgetRowsBy Account = new SummarizeBudgetRowsBy("Account");
        public static readonly SummarizeBudgetRowsBy None = new SummarizeBudgetRowsBy("None");
        /// <summary>
        /// Kept below the fields because static initializers run in text order; the result is
        /// "NONE, CLASS, CUSTOMER, ACCOUNT".
        /// </summary>
        private static readonly string allNames = (None.GetValue().ToUpper() + ", " + Class.GetValue().ToUpper() + ", " + Customer.GetValue().ToUpper() + ", " + Account.GetValue().ToUpper());
        private string name = "";

        private SummarizeBudgetRowsBy(string value) : base("SummarizeBudgetRowsBy", value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static string GetAllNames()
        {
            return allNames;
        }

        public static SummarizeBudgetRowsBy Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("SummarizeBudgetRowsBy parsing error. The value cannot be null.");
            }
            // "account" returns Account after three failed checks; null is stopped earlier, and
            // empty text reaches the throw.
            string str = value.ToLower();
            if (None.GetValue().ToLower().Equals(str))
            {
                return None;
            }
            if (Class.GetValue().ToLower().Equals(str))
            {
                return Class;
            }
            if (Customer.GetValue().ToLower().Equals(str))
            {
                return Customer;
            }
            // This negated check serves both as the Account match and as the error path for any
            // other text.
            if (!Account.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("SummarizeBudgetRowsBy parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return Account;
        }

        /// <summary>
        /// False for the shared None instance, which is the one Parse returns for "none".
        /// </summary>
        public override bool IsEnabled()
        {
            return (this != None);
        }
    }
}

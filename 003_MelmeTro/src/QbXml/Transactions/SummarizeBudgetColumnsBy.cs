/*
 * Represents the budget column groupings as shared XmlSection instances tagged
 * "SummarizeBudgetColumnsBy", with None meaning no grouping. Parse turns text into an instance
 * regardless of case, GetAllNames lists the names, and IsEnabled lets the base class skip None.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class SummarizeBudgetColumnsBy : XmlSection
    {
        public static readonly SummarizeBudgetColumnsBy Class = new SummarizeBudgetColumnsBy("Class");
        public static readonly SummarizeBudgetColumnsBy Customer = new SummarizeBudgetColumnsBy("Customer");
        public static readonly SummarizeBudgetColumnsBy Date = new SummarizeBudgetColumnsBy("Date");
        public static readonly SummarizeBudgetColumnsBy None = new SummarizeBudgetColumnsBy("None");
        /// <summary>
        /// Built after all four fields, which static initialization order requires, with None
        /// first: "NONE, CLASS, CUSTOMER, DATE".
        /// </summary>
        private static readonly string allNames = (None.GetValue().ToUpper() + ", " + Class.GetValue().ToUpper() + ", " + Customer.GetValue().ToUpper() + ", " + Date.GetValue().ToUpper());
        private string name = "";

        private SummarizeBudgetColumnsBy(string value) : base("SummarizeBudgetColumnsBy", value)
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

        public static SummarizeBudgetColumnsBy Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("SummarizeBudgetColumnsBy parsing error. The value cannot be null.");
            }
            // "DATE" passes three checks and matches at the end; whitespace is not trimmed, so "
            // Date" throws.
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
            // The last name is tested negated, so this branch is both the Date match and the
            // rejection of unknown text.
            if (!Date.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("SummarizeBudgetColumnsBy parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return Date;
        }

        /// <summary>
        /// Compares against the shared None field, which Parse returns for "none", so a parsed None
        /// reads as disabled.
        /// </summary>
        public override bool IsEnabled()
        {
            return (this != None);
        }
    }
}

/*
 * Represents the four budget criteria as shared XmlSection instances tagged "BudgetCriterion",
 * where None stands for no criterion. Parse turns text into one of them regardless of case,
 * GetAllNames returns the cached upper-case list, and IsEnabled lets the base class tell None
 * apart from a real choice.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class BudgetCriterion : XmlSection
    {
        public static readonly BudgetCriterion Accounts = new BudgetCriterion("Accounts");
        public static readonly BudgetCriterion AccountsAndClasses = new BudgetCriterion("AccountsAndClasses");
        public static readonly BudgetCriterion AccountsAndCustomers = new BudgetCriterion("AccountsAndCustomers");
        public static readonly BudgetCriterion None = new BudgetCriterion("None");
        /// <summary>
        /// Lists None first, although it is declared last, giving "NONE, ACCOUNTS,
        /// ACCOUNTSANDCLASSES, ACCOUNTSANDCUSTOMERS"; it must stay below all four fields so they
        /// exist when it is built.
        /// </summary>
        private static readonly string allNames = (None.GetValue().ToUpper() + ", " + Accounts.GetValue().ToUpper() + ", " + AccountsAndClasses.GetValue().ToUpper() + ", " + AccountsAndCustomers.GetValue().ToUpper());
        private string name = "";

        private BudgetCriterion(string value) : base("BudgetCriterion", value)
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

        public static BudgetCriterion Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("BudgetCriterion parsing error. The value cannot be null.");
            }
            // "accountsandclasses" returns AccountsAndClasses; text matching none of the four
            // names, empty text included, reaches the throw.
            string str = value.ToLower();
            if (None.GetValue().ToLower().Equals(str))
            {
                return None;
            }
            if (Accounts.GetValue().ToLower().Equals(str))
            {
                return Accounts;
            }
            if (AccountsAndClasses.GetValue().ToLower().Equals(str))
            {
                return AccountsAndClasses;
            }
            if (!AccountsAndCustomers.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("BudgetCriterion parsing error. The value [" + value + "] is not recognized as a valid value.");
            }
            return AccountsAndCustomers;
        }

        /// <summary>
        /// Compares against the shared None instance; Parse returns that same instance for "none",
        /// so a parsed None reads as disabled.
        /// </summary>
        public override bool IsEnabled()
        {
            return (this != None);
        }
    }
}

/*
 * Holds the four row-selection choices as shared plain instances; unlike its neighbours, this type
 * does not derive from XmlSection and is read through ReturnColumnsRowsFilter. Parse maps text to
 * an instance regardless of case or throws ProviderException, and GetAllNames returns the cached
 * upper-case list.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class ReturnColumnsRowsType
    {
        public static readonly ReturnColumnsRowsType ActiveOnly = new ReturnColumnsRowsType("ActiveOnly");
        public static readonly ReturnColumnsRowsType NonZero = new ReturnColumnsRowsType("NonZero");
        public static readonly ReturnColumnsRowsType All = new ReturnColumnsRowsType("All");
        public static readonly ReturnColumnsRowsType None = new ReturnColumnsRowsType("None");
        /// <summary>
        /// Lists None first, giving "NONE, ACTIVEONLY, NONZERO, ALL"; it must stay below the four
        /// fields, which static initialization order requires.
        /// </summary>
        private static readonly string allNames = (None.GetValue().ToUpper() + ", " + ActiveOnly.GetValue().ToUpper() + ", " + NonZero.GetValue().ToUpper() + ", " + All.GetValue().ToUpper());
        private string name = "";

        /// <summary>
        /// Has no base call, since the class has no XmlSection parent; the name is its only state.
        /// </summary>
        private ReturnColumnsRowsType(string value)
        {
            this.name = value;
        }

        public string GetValue()
        {
            return this.name;
        }

        public static ReturnColumnsRowsType Parse(string value)
        {
            if (value == null)
            {
                throw new ProviderException("Parsing ReturnColumnsRowsType error. The value cannot be null.");
            }
            // "nonzero" returns NonZero; "none" returns None, which the filter then treats as
            // disabled; empty text throws.
            string str = value.ToLower();
            if (None.GetValue().ToLower().Equals(str))
            {
                return None;
            }
            if (ActiveOnly.GetValue().ToLower().Equals(str))
            {
                return ActiveOnly;
            }
            if (NonZero.GetValue().ToLower().Equals(str))
            {
                return NonZero;
            }
            if (!All.GetValue().ToLower().Equals(str))
            {
                throw new ProviderException("Parsing ReturnColumnsRowsType error. The value [" + value + "] is not recognized as a valid value.");
            }
            return All;
        }

        public static string GetAllNames()
        {
            return allNames;
        }
    }
}

/*
 * Writes the IsAutoApply element of a ReceivePaymentRequest from the owner's AutoApplyMode, not
 * from a value of its own: SetValue discards its input and ToXmlValue is always empty. ShouldEmit
 * lets it take part only in mode 0, and HoldsValue always reports true, so what it writes depends
 * only on the owner's state.
 */
namespace QbXml.Transactions
{
    internal sealed class AutoApplyPart : DataField
    {
        // Properties
        private ReceivePaymentRequest owner;

        // Constructor
        public AutoApplyPart(ReceivePaymentRequest owner)
        {
            this.owner = owner;
            this.Included = true;
            this.Ordinal = 1;
            this.ConditionalValue = 0;
            this.DefaultValue = 2;
            this.FieldName = "bar";
        }

        /// <summary>
        /// Mode 0 maps to 0, and every other mode, such as 1 or 5, maps to 2.
        /// </summary>
        internal override int ResolveMode(int mode)
        {
            bool flag = mode == 0;
            int result;
            if (flag)
            {
                result = 0;
            }
            else
            {
                result = 2;
            }
            return result;
        }

        internal override void SetValue(string value)
        {
        }

        internal override string ToXmlValue()
        {
            string result = "";
            return result;
        }

        internal override bool HoldsValue()
        {
            bool result = true;
            return result;
        }

        internal override bool ShouldEmit(int mode)
        {
            bool result = mode == 0;
            return result;
        }

        /// <summary>
        /// Owner mode 1 gives IsAutoApply 0, and mode 2 (the owner's default after ClearState)
        /// gives 1. Mode 3 writes nothing but requires AppliedToTxns to hold a value. Mode 0, or
        /// any value outside 0 to 3, throws.
        /// </summary>
        internal override string ToXml()
        {
            string result;
            int num = owner.AutoApplyMode;
            switch (num)
            {
                case 0:
                    throw new QbStatusException(201, "You must set the AutoApply property before attempting an Add.");
                case 1:
                    result = "<IsAutoApply>0</IsAutoApply>";
                    break;
                case 2:
                    result = "<IsAutoApply>1</IsAutoApply>";
                    break;
                case 3:
                    {
                        bool flag = owner.AppliedToTxns.HoldsValue();
                        if (flag)
                        {
                            result = "";
                            break;
                        }
                        throw new QbStatusException(141, "You must set the AppliedTo collection to do a custom ReceivePayment.");
                    }
                default:
                    throw new QbStatusException(999, "Bad value for AutoApply.");
            }
            return result;
        }
    }
}

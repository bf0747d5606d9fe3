/*
 * Configures the shared line-item classes for three line types: expense, invoice and estimate
 * lines. Each constructor calls Initialize with its element name, and the string constructor also
 * loads the given text and keeps it as FallbackValue. ExpenseLine turns the item and description
 * fields into the account and memo, narrows Fields to eight entries, and uses hiding members to
 * route the component's accessors to particular fields. Each of the three classes calls
 * EnsureEditableLine before it changes a field.
 */
namespace QbXml.Transactions
{
    /// <summary>
    /// An expense line (ExpenseLineAdd/Mod/Ret): the standard line with its item reference used
    /// as the expense account and its description as the memo.
    /// </summary>
    internal sealed class ExpenseLine : StandardLineItem
    {
        public ExpenseLine()
        {
            // All three line types pass the same trailing arguments; only the element name
            // differs.
            Initialize("ExpenseLine", 1, 1, 2);
        }

        public ExpenseLine(string value)
        {
            Initialize("ExpenseLine", 1, 1, 2);
            SetValue(value);
            // FallbackValue is set only after SetValue has loaded the same text.
            FallbackValue = value;
        }

        protected internal override void OnInitialized()
        {
            // The base runs first so that Item and Description exist before their field names and
            // tags are changed.
            base.OnInitialized();
            Item.FieldName = "Account";
            Item.Tag = "AccountRef";
            Description.FieldName = "Memo";
            Description.Tag = "Memo";
            // Fields is replaced by these eight fields in this order, and FieldCount is recomputed
            // from the array's length so that the two stay in agreement.
            Fields = new DataField[] { ListIdField, Item, Amount, Description, Customer, Class, SalesTaxCode, BillableStatus };
            FieldCount = Fields.Length;
        }

        public override string GetTypeName()
        {
            return "ExpenseLineRet";
        }

        // The expense list's callers (EBill, ECheck, ECCCharge, ...) read and write the account, amount,
        // memo, customer and class under these names, not under the item line's.
        public new string OwnerHasKey()
        {
            return Item.OwnerLacksValue();
        }

        public new void SetTypeName(string value)
        {
            // EnsureEditableLine runs before every setter writes, so its check comes ahead of any
            // change to the line's fields.
            EnsureEditableLine();
            Item.SetXmlTag(value);
        }

        public new string OwnerLacksValue()
        {
            return Item.GetOrdinal();
        }

        public new void SetModTag(string value)
        {
            EnsureEditableLine();
            Item.SetFullName(value);
        }

        public new string GetOrdinal()
        {
            return Amount.OwnerLacksValue();
        }

        public new void SetEntityTypeName(string value)
        {
            EnsureEditableLine();
            // The amount text is passed through ParseAmount rather than stored as given.
            Amount.ParseAmount(value);
        }

        public new string MarkModified()
        {
            return Description.OwnerLacksValue();
        }

        public new void SetValueText(string value)
        {
            EnsureEditableLine();
            Description.SetValueAndMark(value);
        }

        public new string MarkForced()
        {
            return Customer.GetOrdinal();
        }

        public new void SetCustomerName(string value)
        {
            EnsureEditableLine();
            Customer.SetFullName(value);
        }

        public new string IsModified()
        {
            return Customer.OwnerLacksValue();
        }

        public new void SetOtherText(string value)
        {
            EnsureEditableLine();
            Customer.SetXmlTag(value);
        }

        public new string GetPresence()
        {
            return Class.GetOrdinal();
        }

        public new void SetExtraTag(string value)
        {
            EnsureEditableLine();
            Class.SetFullName(value);
        }

        public new string IsForced()
        {
            return Class.OwnerLacksValue();
        }

        public new void SetRequiredVersion(string value)
        {
            EnsureEditableLine();
            Class.SetXmlTag(value);
        }

        /// <summary>Billable status, 0 to 3.</summary>
        public new int GetFieldName()
        {
            return BillableStatus.OwnerLacksValue();
        }

        public new void BuildAt(int value)
        {
            // The billable status write goes through the inherited SetBillableStatus rather than
            // straight to the field.
            SetBillableStatus(value);
        }

        /// <summary>
        /// The sales tax code accessors are new members and hide nothing, unlike the accessors
        /// above.
        /// </summary>
        public string GetSalesTaxCode()
        {
            return SalesTaxCode.OwnerLacksValue();
        }

        public string GetTaxCodeName()
        {
            return SalesTaxCode.GetOrdinal();
        }

        public void SetSalesTaxCodeId(string value)
        {
            EnsureEditableLine();
            SalesTaxCode.SetFullName(value);
        }
    }

    /// <summary>
    /// An invoice line (InvoiceLineAdd/Mod/Ret), with rate, rate percent and price level.
    /// </summary>
    internal sealed class InvoiceLine : ItemLineItem
    {
        public InvoiceLine()
        {
            Initialize("InvoiceLine", 1, 1, 2);
        }

        public InvoiceLine(string value)
        {
            Initialize("InvoiceLine", 1, 1, 2);
            SetValue(value);
            FallbackValue = value;
        }

        public override string GetTypeName()
        {
            return "InvoiceLineRet";
        }

        public void SetRate(string value)
        {
            EnsureEditableLine();
            // Rate is parsed as an amount, while RatePercent and the price level reference are
            // stored through their own setters.
            Rate.ParseAmount(value);
        }

        public void SetRatePercent(string value)
        {
            EnsureEditableLine();
            RatePercent.SetXmlTag(value);
        }

        public void SetPriceLevelName(string value)
        {
            EnsureEditableLine();
            PriceLevel.SetFullName(value);
        }

        public void SetPriceLevelRef(string value)
        {
            EnsureEditableLine();
            PriceLevel.SetXmlTag(value);
        }
    }

    /// <summary>
    /// An estimate line (EstimateLineAdd/Mod/Ret), with rate and rate percent (the markup).
    /// </summary>
    internal sealed class MarkupGroupLine : ItemLineItem
    {
        public MarkupGroupLine()
        {
            // Despite the class name, this builds EstimateLine elements and reports
            // EstimateLineRet as its type.
            Initialize("EstimateLine", 1, 1, 2);
        }

        public MarkupGroupLine(string value)
        {
            Initialize("EstimateLine", 1, 1, 2);
            SetValue(value);
            FallbackValue = value;
        }

        public override string GetTypeName()
        {
            return "EstimateLineRet";
        }

        public void SetRate(string value)
        {
            EnsureEditableLine();
            // As on invoice lines, the rate is parsed as an amount and the percent is stored as
            // text.
            Rate.ParseAmount(value);
        }

        public void SetRatePercent(string value)
        {
            EnsureEditableLine();
            RatePercent.SetXmlTag(value);
        }
    }
}

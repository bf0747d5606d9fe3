namespace QbXml.Transactions
{
    // Accessors that components call on present request objects under other names than the
    // objects declare. Each is paired with the field it reads or writes, by call.

    /// <summary>
    /// Search criteria as EObjSearch sets them; each filter writes the criterion the query
    /// builder turns into that filter element.
    /// </summary>
    internal sealed partial class AccountRecord
    {
        /// <summary>AccountFilter by ListID.</summary>
        public void SetFilterName(string value) { SetOpeningCredit(value); }
        /// <summary>AccountFilter by full name.</summary>
        public void SetFilterPath(string value) { SetOpeningDebit(value); }
        /// <summary>Account type of an account query.</summary>
        public void RemoveFilterAt(int value) { SetAccountType(value); }
        /// <summary>ActiveStatus: 1 active only, 2 inactive only, 3 all.</summary>
        public void SetFilterLimit(int value) { SetActiveStatus(value); }
        /// <summary>EntityFilter by ListID.</summary>
        public void SetFilterOwner(string value) { SetCreditBalance(value); }
        /// <summary>EntityFilter by full name.</summary>
        public void SetFilterType(string value) { SetDebitBalance(value); }
        /// <summary>Item type of an item query.</summary>
        public void SetFilterWidth(int value) { SetItemType(value); }
        /// <summary>ToModifiedDate.</summary>
        public void SetFilterPattern(string value) { SetModifiedTime(value); }
        /// <summary>FromModifiedDate.</summary>
        public void SetFilterTitle(string value) { SetCreatedTime(value); }
        /// <summary>NameFilter, Contains.</summary>
        public void SetFilterCategory(string value) { SetDescription(value); }
        /// <summary>NameFilter, EndsWith.</summary>
        public void SetFilterTag(string value) { SetParentFullName(value); }
        /// <summary>NameRangeFilter, ToName.</summary>
        public void SetFilterKey(string value) { SetAccountNumber(value); }
        /// <summary>NameRangeFilter, FromName.</summary>
        public void SetFilterScope(string value) { SetFullName(value); }
        /// <summary>NameFilter, StartsWith.</summary>
        public void SetFilterOrder(string value) { SetParentRef(value); }
        /// <summary>PaidStatus: 2 paid only, 3 not paid only.</summary>
        public void SetFilterDepth(int value) { SetPaidStatus(value); }
        /// <summary>RefNumber, exact.</summary>
        public void SetFilterFormat(string value) { SetCategory(value); }
        /// <summary>RefNumberFilter, Contains.</summary>
        public void SetFilterMode(string value) { SetEmail(value); }
        /// <summary>RefNumberFilter, EndsWith.</summary>
        public void SetFilterValue(string value) { SetWebsite(value); }
        /// <summary>RefNumberRangeFilter, ToRefNumber.</summary>
        public void SetFilterFlag(string value) { SetPhone(value); }
        /// <summary>RefNumberRangeFilter, FromRefNumber.</summary>
        public void SetFilterLabel(string value) { SetContactName(value); }
        /// <summary>RefNumberFilter, StartsWith.</summary>
        public void SetFilterSource(string value) { SetFax(value); }
        /// <summary>TotalBalanceFilter, LessThanEqual.</summary>
        public void SetFilterGroup(string value) { SetTotalBalance(value); }
        /// <summary>TotalBalanceFilter, GreaterThanEqual.</summary>
        public void SetFilterNote(string value) { SetBalance(value); }
        /// <summary>ToTxnDate.</summary>
        public void SetFilterColor(string value) { SetTaxCodeRef(value); }
        /// <summary>FromTxnDate.</summary>
        public void SetFilterSize(string value) { SetCurrencyRef(value); }
    }

    /// <summary>
    /// Vendor accessors as EVendor calls them. SortOrder, the bank account, the name on the vendor
    /// file, the pay-by-voucher type and the cached connection id have no qbXML element; they
    /// are kept here and not sent.
    /// </summary>
    internal sealed partial class VendorEntry
    {
        private string sortOrder = "";
        private string bankAccountRefId = "";
        private string bankAccountNumber = "";
        private string nameOnVendorFile = "";
        private string paybyVoucherType = "";
        private string cachedConnectionId = "";

        public void SetTaxIdentifier(string value) { SetTaxIdentity(value); }
        public void SetTitle(string value) { Salutation.SetValueAndMark(value); }
        public string GetFirstName() { return FirstName.OwnerLacksValue(); }
        public void SetMiddleName(string value) { MiddleInitial.SetValueAndMark(value); }
        public void SetLastName(string value) { LastName.SetValueAndMark(value); }
        public void SetTerms(string value) { Terms.SetFullName(value); }
        public void SetTermsRefId(string value) { Terms.SetXmlTag(value); }
        public string GetVendorTypeRef() { return VendorType.GetOrdinal(); }
        public void SetVendorTypeRef(string value) { VendorType.SetFullName(value); }
        public string GetSortOrder() { return sortOrder; }
        public void SetSortOrder(string value) { sortOrder = value; }
        public string GetBankAccountRefId() { return bankAccountRefId; }
        public void SetBankAccountRefId(string value) { bankAccountRefId = value; }
        public string GetBankAccountNumber() { return bankAccountNumber; }
        public void SetBankAccountNumber(string value) { bankAccountNumber = value; }
        public void SetNameOnVendorFile(string value) { nameOnVendorFile = value; }
        public string GetPaybyVoucherType() { return paybyVoucherType; }
        public void SetPaybyVoucherType(string value) { paybyVoucherType = value; }
        public string GetCachedConnectionId() { return cachedConnectionId; }
        public void SetCachedConnectionId(string value) { cachedConnectionId = value; }
    }

    /// <summary>
    /// Credit card info as ECustomer calls it: Label is the card number, First/SecondNumber the
    /// expiration month and year, Detail the name on the card, Note the address and Extra the
    /// postal code.
    /// </summary>
    internal sealed partial class CreditCardInfo
    {
        public string GetLabel() { return MarkForced(); }
        public void SetLabel(string value) { SetXmlTag(value); }
        public int GetFirstNumber() { return GetOrdinal(); }
        public void SetFirstNumber(int value) { BuildAt(value); }
        public int GetSecondNumber() { return MarkModified(); }
        public void SetSecondNumber(int value) { SetExpirationYear(value); }
        public string GetDetail() { return IsModified(); }
        public void SetDetail(string value) { SetNameOnCard(value); }
        public string GetNote() { return OwnerLacksValue(); }
        public void SetNote(string value) { SetAddress(value); }
        public string GetExtra() { return IsForced(); }
        public void SetExtra(string value) { SetPostalCode(value); }
    }

    /// <summary>
    /// Hours accrual as EEmployee calls it: wf/iA accrual period, wP/iO accrual start date,
    /// wu/is hours accrued, wh/iv hours available, wm/iJ maximum hours, wt/ib reset each year,
    /// wA/iC hours used.
    /// </summary>
    internal sealed partial class HoursAccrual
    {
        public int wf() { return OwnerHasKey(); }
        public void iA(int value) { SetAccrualPeriod(value); }
        public string wP() { return OwnerLacksValue(); }
        public void iO(string value) { SetAccrualStartDate(value); }
        public string wu() { return GetOrdinal(); }
        public void @is(string value) { SetHoursAccrued(value); }
        public string wh() { return MarkModified(); }
        public void iv(string value) { SetValueText(value); }
        public string wm() { return IsModified(); }
        public void iJ(string value) { SetOtherText(value); }
        public bool wt() { return MarkForced(); }
        public void ib(bool value) { SetResetEachYear(value); }
        public string wA() { return IsForced(); }
        public void iC(string value) { SetHoursUsed(value); }
    }
}

namespace QbXml.Transactions
{
    /// <summary>
    /// Session accessors as the connector server and the search builder call them.
    /// </summary>
    internal sealed partial class SyncSession
    {
        /// <summary>Ticket of the open persistent session, "" when none is open.</summary>
        public string wO() { return GetSessionTicket(); }
        /// <summary>Persistent session idle timeout in seconds.</summary>
        public int wA() { return GetSessionTimeout(); }
        public void ww(int seconds) { SetSessionTimeout(seconds); }
        /// <summary>Closes the persistent session.</summary>
        public void wx() { CloseSession(); }
        /// <summary>Closes the persistent session once its idle timeout has passed.</summary>
        public void wy() { CheckSessionTimeout(); }
    }
}

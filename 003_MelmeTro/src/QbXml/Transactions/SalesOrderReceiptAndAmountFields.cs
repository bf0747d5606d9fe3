/*
 * Models sales orders and sales receipts as fixed tables of typed fields, with their line items, a
 * sales tax reference holder, a plain account record and a dollar amount field type. Each
 * transaction's ClearState creates fresh field objects and puts each one in a numbered slot of
 * Fields, and GetSecondaryLinkIndex returns the slot that holds the line collection. Property
 * reads and writes arrive through GetSessionParameter, which matches the property name, picks a
 * line by index where needed, and otherwise passes the property to the base class.
 * DollarAmount.ParseAmount checks amount text and pads it to two decimals, and AccountRecord uses
 * it and a DateField to normalize balances and times before storing them.
 */
using System;

namespace QbXml.Transactions
{
  /// <summary>
  /// Sales order whose fields live in a 41-slot Fields table; the constructor fills the table
  /// through ClearState and then asks for version 3.0.
  /// </summary>
  internal sealed class SalesOrder : TransactionBase
  {
    /// <summary>
    /// Integer-valued flag; SetIsManuallyClosed writes it and ResetMessageSetId reads it back.
    /// </summary>
    internal BoolField      IsManuallyClosed;
    internal override string ObjectName()
      {
        return "SalesOrder";
      }
    /// <summary>
    /// The primary link index is -1; the secondary index below is the one that points at a real
    /// slot.
    /// </summary>
    internal override int GetPrimaryLinkIndex()
      {
        return -1;
      }
    /// <summary>
    /// 35 is the Fields slot ClearState gives SalesOrderLines, so this number and that slot must
    /// change together.
    /// </summary>
    internal override int GetSecondaryLinkIndex()
      {
        return 35;
      }
    internal BooleanField      IsFullyInvoiced;
    internal TextField      PoNumber;
    internal ListReferenceField      Terms;
    internal DollarAmount       TotalAmount;
    /// <summary>
    /// Line collection created in ClearState with add and mod levels 0 and query level 2;
    /// GetLineItems and GetSessionParameter both reach its list through GetOwner.
    /// </summary>
    internal StringCollection       SalesOrderLines;
    internal DollarAmount       TotalAmountInHomeCurrency;
    /// <summary>
    /// Runs the base reset first, then replaces Fields with a new 41-slot array and creates new
    /// field objects, so values set before the call go away with the old objects. Slots 0 to 40 are
    /// each assigned exactly once below; adding a field needs a larger array and a matching
    /// FieldCount.
    /// </summary>
    protected internal override void ClearState()
      {
        base.ClearState();
        Fields = new DataField[41];
        FieldCount = 41;
        // Customer and the other fields assigned here but not declared in this class are
        // inherited; this class replaces them with its own names, tags and levels.
        Customer = new ListReferenceField(this,"","Customer","CustomerRef",0,1,2);
        IsManuallyClosed = new BoolField(this,0,"IsManuallyClosed",
                    "IsManuallyClosed",1,1,2);
        IsFullyInvoiced = new BooleanField(this,false,"IsFullyInvoiced",
                      "IsFullyInvoiced",2,2,0);
        PoNumber = new TextField(this,"","PONumber","PONumber",1,1,2);
        Terms = new ListReferenceField(this,"","Terms","TermsRef",1,1,2);
        // TotalAmount gets add level 2, mod level 2 and query level 0, the same numbers as
        // IsFullyInvoiced and TotalAmountInHomeCurrency.
        TotalAmount = new DollarAmount(this,"","Amount","TotalAmount",2,2,0);
        // ChildQuery holds the LinkedTxn entries and is placed in slot 36; GetShipMethodListId
        // returns its list.
        ChildQuery = new TextListField(this,"LinkedTxn","","LinkedTxn","",2,2,0);
        SalesOrderLines = new StringCollection(this,"SalesOrderLine","SalesOrderLineGroup",
                     "SalesOrderLineRet",
                     "SalesOrderLineGroupRet",0,0,2);
        // ItemRef is reused here under the Template field name and the TemplateRef XML tag.
        ItemRef = new ListReferenceField(this,"","Template","TemplateRef",1,1,2);
        IsToBeEmailed = new BooleanField(this,false,"IsToBeEmailed",
                      "IsToBeEmailed",1,1,2);
        IsTaxIncluded = new BooleanField(this,false,"IsTaxIncluded",
                      "IsTaxIncluded",1,1,2);
        Other = new TextField(this,"","Other","Other",1,1,2);
        ExchangeRate = new NumericTextField(this,"","ExchangeRate","ExchangeRate",1,1,2);
        TotalAmountInHomeCurrency = new DollarAmount(this,"","TotalAmountInHomeCurrency",
                   "TotalAmountInHomeCurrency",2,2,0);
        // Version strings attached to fields: 6.0 for the email, tax-included and Other fields,
        // 8.0 for the exchange rate and home-currency total, 3.0 for the template reference;
        // CurrencyCode gets a region version instead.
        IsToBeEmailed.SetRequiredVersion("6.0");
        IsTaxIncluded.SetRequiredVersion("6.0");
        Other.SetRequiredVersion("6.0");
        ExchangeRate.SetRequiredVersion("8.0");
        ItemRef.SetRequiredVersion("3.0");
        TotalAmountInHomeCurrency.SetRequiredVersion("8.0");
        CurrencyCode.SetRegionVersion("CA3.0");
        // Only the index matters here, not the order of these assignments: each index fixes where
        // a field sits in Fields.
        Fields[25] = IsManuallyClosed;
        Fields[26] = IsFullyInvoiced;
        Fields[23] = TotalAmount;
        Fields[0] = TxnId;
        Fields[1] = TimeCreated;
        Fields[2] = TimeModified;
        Fields[3] = EditSequence;
        Fields[4] = TxnNumber;
        Fields[5] = Customer;
        Fields[9] = RefNumber;
        Fields[8] = TxnDate;
        Fields[17] = ShipDate;
        Fields[14] = DueDate;
        Fields[35] = SalesOrderLines;
        Fields[11] = ShipAddress;
        Fields[10] = BillAddress;
        Fields[18] = ShipMethod;
        Fields[19] = Subtotal2;
        Fields[20] = TaxItem;
        Fields[22] = SalesTaxTotal;
        Fields[27] = Memo;
        Fields[28] = CustomerMessage;
        Fields[29] = IsToBePrinted;
        Fields[15] = SalesRep;
        Fields[12] = PoNumber;
        Fields[13] = Terms;
        Fields[32] = CustomerSalesTax;
        Fields[21] = SalesTaxPercentage;
        Fields[16] = Fob;
        Fields[6] = ItemClass;
        Fields[36] = ChildQuery;
        Fields[37] = Subtotal;
        Fields[38] = Balance;
        Fields[39] = CurrencyCode;
        Fields[7] = ItemRef;
        Fields[30] = IsToBeEmailed;
        Fields[31] = IsTaxIncluded;
        Fields[33] = Other;
        Fields[34] = ExchangeRate;
        Fields[40] = TotalAmountInHomeCurrency;
        Fields[24] = Currency;
      }
    /// <summary>
    /// Keeps the component as Listener only when it is a SalesOrderComponentBase; any other
    /// component is ignored without error.
    /// </summary>
    public SalesOrder(object component, object owner) : base(owner)
      {
        {
          if (component is SalesOrderComponentBase)
          
            Listener = (SalesOrderComponentBase)component;
        }
        {
          // ClearState runs before the version call, so a full field table exists even when that
          // call fails.
          ClearState();
          // A QbException from the version call is caught and dropped, so construction finishes
          // even if version 3.0 is rejected.
          try
          
            {
              SetQbxmlVersion("3.0");
            }
          catch (QbException)
          {
          }
        }
      }
    /// <summary>
    /// Throws status 752 when IsVersionSupported("3.0") is false; otherwise it returns without
    /// effect.
    /// </summary>
    protected internal override void ThrowUpdateNotSupported()
      {
        if (!IsVersionSupported("3.0"))
        
          throw new QbStatusException(752,"QBXMLVersion must be 3.0 or higher to modify Sales Orders.");
      }
    public override void SetQbxmlVersion(string version)
      {
        // Rejects with status 999 only when the text contains both "1." and "2.0"; any other text
        // goes to the base setter unchanged.
        if (version.IndexOf("1.") != -1 && version.IndexOf("2.0") != -1)
        
          throw new QbStatusException(999,"The SalesOrder component requires that QBXMLVersion be 2.1 or higher.");
        base.SetQbxmlVersion(version);
      }
    /// <summary>
    /// Writes its value into PoNumber through SetValueAndMark.
    /// </summary>
    public void SetTaxItemListId(string value)
      {
        PoNumber.SetValueAndMark(value);
      }
    /// <summary>
    /// Passes the value to Terms.SetXmlTag; SetMemo below goes to Terms.SetFullName, so both
    /// setters act on the one Terms reference.
    /// </summary>
    public void SetTaxItemFullName(string value)
      {
        Terms.SetXmlTag(value);
      }
    public void SetMemo(string value)
      {
        Terms.SetFullName(value);
      }
    public void SetIsManuallyClosed(int value)
      {
        IsManuallyClosed.SetValue(value);
      }
    /// <summary>
    /// Writes into Other, a field that ClearState tags with version 6.0.
    /// </summary>
    public void SetOtherValue(string value)
      {
        Other.SetValueAndMark(value);
      }
    /// <summary>
    /// The getters below each read one field: PoNumber, Terms through two different accessors,
    /// TotalAmount, IsFullyInvoiced, IsManuallyClosed and Other.
    /// </summary>
    public string QueryDataExt()
      {
        return PoNumber.OwnerLacksValue();
      }
    public string GetXPathText()
      {
        return Terms.OwnerLacksValue();
      }
    public string GetXChildCount()
      {
        return Terms.GetOrdinal();
      }
    public string GetXElement()
      {
        // TotalAmount is a DollarAmount, whose OwnerLacksValue returns the stored Value text as
        // is, for example "12.50".
        return TotalAmount.OwnerLacksValue();
      }
    public bool GetXText()
      {
        return IsFullyInvoiced.OwnerLacksValue();
      }
    public int ResetMessageSetId()
      {
        return IsManuallyClosed.OwnerLacksValue();
      }
    /// <summary>
    /// Returns the ConnectionList held by SalesOrderLines; GetSessionParameter indexes into the
    /// same list.
    /// </summary>
    public override ConnectionList GetLineItems()
      {
        return SalesOrderLines.GetOwner();
      }
    /// <summary>
    /// Returns the list held by ChildQuery, the LinkedTxn field in slot 36.
    /// </summary>
    public ConnectionList GetShipMethodListId()
      {
        return ChildQuery.GetOwner();
      }
    public string GetCompanyFileName()
      {
        return Other.OwnerLacksValue();
      }
    /// <summary>
    /// Handles four per-line inventory properties by exact name: a read fills result from the line
    /// chosen by property.GetIndex, and a write stores the value and returns Constants.EmptyValue.
    /// Any other name goes to the base implementation.
    /// </summary>
    protected internal override string GetSessionParameter(ConfigSource property)
      {
        int index;
        string result = Constants.EmptyValue;
        if (property.NameEquals("LineItems.InventorySiteId"))
        
          {
            // The index selects an entry of SalesOrderLines.GetOwner(), and the cast expects that
            // entry to be a SalesOrderLine.
            index = property.GetIndex();
            // For InventorySiteId, reads use MarkModified on the line and writes use SetValueText.
            if (property.IsRead())
            
              result = ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).MarkModified();
            else
            
              ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).SetValueText(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.InventorySiteName"))
        
          {
            index = property.GetIndex();
            // Reads go through GetOrdinal on the line cast to ItemLineItem, and writes go through
            // SetEntityTypeName.
            if (property.IsRead())
            
              result = ((ItemLineItem)(SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).GetOrdinal();
            else
            
              ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).SetEntityTypeName(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.SerialNumber"))
        
          {
            index = property.GetIndex();
            // For SerialNumber, reads use IsModified and writes use SetOtherText.
            if (property.IsRead())
            
              result = ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).IsModified();
            else
            
              ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).SetOtherText(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.LotNumber"))
        
          {
            index = property.GetIndex();
            // For LotNumber, reads use MarkForced and writes use SetClassName.
            if (property.IsRead())
            
              result = ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).MarkForced();
            else
            
              ((SalesOrderLine)SalesOrderLines.GetOwner().GetItem(index)).SetClassName(property.GetValue());
          }
        else
          result = base.GetSessionParameter(property);
        // After any write branch, result is still Constants.EmptyValue.
        return result;
      }
  }
    /// <summary>
    /// Sales order line that adds an integer IsManuallyClosed flag and an InvoicedAmount to the
    /// inherited item line fields.
    /// </summary>
    internal sealed class SalesOrderLine : ItemLineItem
    {
        private BoolField      isManuallyClosed;
        public SalesOrderLine()
          {
            Initialize("SalesOrderLine",1,1,2);
          }
        /// <summary>
        /// Sets the tags through Initialize first, then stores value both as the current value and
        /// as FallbackValue.
        /// </summary>
        public SalesOrderLine(string value)
          {
            Initialize("SalesOrderLine",1,1,2);
            SetValue(value);
            FallbackValue = value;
          }
        private DollarAmount      invoicedAmount;
        /// <summary>
        /// Builds a 19-slot Fields table filled in order. FieldCount is reset to 0 first so that
        /// each post-increment lands on the next slot, ending at 19 with the array exactly full;
        /// one more field would need a larger array.
        /// </summary>
        protected internal override void OnInitialized()
          {
            base.OnInitialized();
            FieldCount = 0;
            // Both added fields get a null owner; invoicedAmount has add level 2, mod level 2 and
            // query level 0, and XML tag Invoiced.
            isManuallyClosed = new BoolField(null,0,"IsManuallyClosed",
                        "IsManuallyClosed",2,1,2);
            invoicedAmount = new DollarAmount(null,"","InvoicedAmount","Invoiced",2,2,0);
            Fields = new DataField[19];
            Fields[FieldCount++] = ListIdField;
            Fields[FieldCount++] = Item;
            Fields[FieldCount++] = ReferenceField;
            Fields[FieldCount++] = Description;
            Fields[FieldCount++] = ObjectRefField;
            Fields[FieldCount++] = NameField;
            Fields[FieldCount++] = Rate;
            Fields[FieldCount++] = RatePercent;
            Fields[FieldCount++] = PriceLevel;
            Fields[FieldCount++] = Class;
            Fields[FieldCount++] = Amount;
            Fields[FieldCount++] = InventorySite;
            Fields[FieldCount++] = SerialNumber;
            Fields[FieldCount++] = LotNumber;
            Fields[FieldCount++] = SalesTaxCode;
            // The two fields owned by this class sit in slots 15 and 16, between SalesTaxCode and
            // the two ExtraText fields.
            Fields[FieldCount++] = invoicedAmount;
            Fields[FieldCount++] = isManuallyClosed;
            Fields[FieldCount++] = ExtraText1;
            Fields[FieldCount++] = ExtraText2;
          }
      /// <summary>
      /// Returns the integer held by isManuallyClosed.
      /// </summary>
      public int OwnerLacksValue()
        {
          return isManuallyClosed.OwnerLacksValue();
        }
      /// <summary>
      /// Returns the Value text of invoicedAmount, as DollarAmount.OwnerLacksValue shows.
      /// </summary>
      public string GetOrdinal()
        {
          return invoicedAmount.OwnerLacksValue();
        }
      /// <summary>
      /// Calls EnsureEditableLine before storing the flag, so that call runs ahead of every write
      /// made here.
      /// </summary>
      public void BuildAt(int value)
        {
          EnsureEditableLine();
          isManuallyClosed.SetValue(value);
        }
    }
  /// <summary>
  /// Line list for sales receipts whose AddLine creates SalesReceiptLine entries.
  /// </summary>
  internal sealed class SalesReceiptLineList : ItemLineItemList
  {
    internal SalesReceiptLineList(object owner, string lineTag, string groupTag, string lineRetTag, string groupRetTag, int addLevel,
                int modLevel, int queryLevel) : base(owner,lineTag,groupTag,lineRetTag,groupRetTag,addLevel,modLevel,queryLevel)
      {
      }
    /// <summary>
    /// Creates Lines on the first call, so Lines stays null until a line is added; each call
    /// appends one new line built from value.
    /// </summary>
    public override void AddLine(string value)
      {
        if (Lines == null)
        
          Lines = new ConnectionList();
        Lines.Add(new SalesReceiptLine(value));
      }
  }
  /// <summary>
  /// Sales receipt with a 40-slot Fields table that adds deposit, payment, pending and credit card
  /// fields to the shared transaction fields.
  /// </summary>
  internal sealed class SalesReceipt : TransactionBase
  {
    internal override string ObjectName()
      {
        return "SalesReceipt";
      }
    /// <summary>
    /// 36 is the slot ClearState gives SalesReceiptLines.
    /// </summary>
    internal override int GetSecondaryLinkIndex()
      {
        return 36;
      }
    internal override int GetPrimaryLinkIndex()
      {
        return -1;
      }
    internal DollarAmount TotalAmount;
    internal ListReferenceField DepositToAccount;
    internal TextField CheckNumber;
    internal ListReferenceField PaymentMethod;
    internal BooleanField IsPending;
    internal CreditCardTransaction CreditCardTxnInfo;
    internal SalesReceiptLineList SalesReceiptLines;
    /// <summary>
    /// Like the sales order version, resets the base and then builds a new 40-slot array and new
    /// field objects; slots 0 to 39 are each assigned exactly once.
    /// </summary>
    protected internal override void ClearState()
      {
        base.ClearState();
        Fields = new DataField[40];
        FieldCount = 40;
        // Customer here is created with the numbers 1, 1, 2, where the sales order uses 0, 1, 2.
        Customer = new ListReferenceField(this,"","Customer","CustomerRef",1,1,2);
        TotalAmount = new DollarAmount(this,"","TotalAmount","TotalAmount",2,2,0);
        DepositToAccount = new ListReferenceField(this,"","DepositToAccount","DepositToAccountRef",1,
                      1,2);
        CheckNumber = new TextField(this,"","CheckNumber","CheckNumber",1,1,2,25);
        PaymentMethod = new ListReferenceField(this,"","PaymentMethod","PaymentMethodRef",1,1,2);
        IsPending = new BooleanField(this,false,"IsPending","IsPending",1,1,2);
        // The line list gets the same four tag names that SalesReceiptLine.OnInitialized sets on
        // each line.
        SalesReceiptLines = new SalesReceiptLineList(this,"SalesReceiptLine","SalesReceiptLineGroup",
                     "SalesReceiptLineRet","SalesReceiptLineGroupRet",0,0,
                     2);
        // Right after creation, CreditCardTxnInfo is tagged with version 4.1, marked offline only
        // and given the EXCLUDE Canadian tag.
        CreditCardTxnInfo = new CreditCardTransaction(this,"CreditCardTxnInfo","CreditCardTxnInfo",1,2,2);
        ItemRef = new ListReferenceField(this,"","Template","TemplateRef",1,1,2);
        CreditCardTxnInfo.SetRequiredVersion("4.1");
        CreditCardTxnInfo.MarkOfflineOnly();
        CreditCardTxnInfo.SetCanadianTag("EXCLUDE");
        ItemRef.SetRequiredVersion("3.0");
        Fields[0] = TxnId;
        Fields[1] = TimeCreated;
        Fields[2] = TimeModified;
        Fields[3] = EditSequence;
        Fields[4] = TxnNumber;
        Fields[5] = Customer;
        Fields[32] = DepositToAccount;
        Fields[9] = RefNumber;
        Fields[8] = TxnDate;
        Fields[17] = ShipDate;
        Fields[15] = DueDate;
        Fields[36] = SalesReceiptLines;
        Fields[11] = ShipAddress;
        Fields[10] = BillAddress;
        Fields[18] = ShipMethod;
        Fields[20] = Subtotal2;
        Fields[21] = TaxItem;
        Fields[23] = SalesTaxTotal;
        Fields[24] = TotalAmount;
        Fields[25] = Currency;
        Fields[26] = Memo;
        Fields[27] = CustomerMessage;
        Fields[28] = IsToBePrinted;
        Fields[16] = SalesRep;
        Fields[12] = IsPending;
        Fields[13] = CheckNumber;
        Fields[14] = PaymentMethod;
        Fields[31] = CustomerSalesTax;
        Fields[22] = SalesTaxPercentage;
        Fields[19] = Fob;
        Fields[6] = ItemClass;
        Fields[33] = CreditCardTxnInfo;
        Fields[37] = Subtotal;
        Fields[38] = Balance;
        Fields[39] = CurrencyCode;
        Fields[7] = ItemRef;
        Fields[35] = ExchangeRate;
        Fields[34] = Other;
        Fields[29] = IsToBeEmailed;
        Fields[30] = IsTaxIncluded;
      }
    /// <summary>
    /// Keeps the component as Listener only when it is a SalesReceiptHost, then builds the field
    /// table; unlike SalesOrder, no version is set here.
    /// </summary>
    public SalesReceipt(object component, object owner) : base(owner)
      {
        if (component is SalesReceiptHost)
        
          Listener = (SalesReceiptHost)component;
        ClearState();
      }
    /// <summary>
    /// The getters read TotalAmount, DepositToAccount, CheckNumber, PaymentMethod and IsPending;
    /// GetCompanyFileName returns the XML value of the credit card block.
    /// </summary>
    public string QueryDataExt()
      {
        return TotalAmount.OwnerLacksValue();
      }
    public string GetXPathText()
      {
        return DepositToAccount.GetOrdinal();
      }
    public string GetXChildCount()
      {
        return DepositToAccount.OwnerLacksValue();
      }
    public string GetXElement()
      {
        return CheckNumber.OwnerLacksValue();
      }
    public string GetXText()
      {
        return PaymentMethod.GetOrdinal();
      }
    public string ResetMessageSetId()
      {
        return PaymentMethod.OwnerLacksValue();
      }
    public bool GetShipMethodListId()
      {
        return IsPending.OwnerLacksValue();
      }
    /// <summary>
    /// GetSessionParameter also calls this to answer reads of CreditCardTxnInfo or CCAggregate.
    /// </summary>
    public string GetCompanyFileName()
      {
        return CreditCardTxnInfo.ToXmlValue();
      }
    public override ConnectionList GetLineItems()
      {
        return SalesReceiptLines.GetOwner();
      }
    /// <summary>
    /// SetTaxItemListId and SetTaxItemFullName both write DepositToAccount, through SetFullName and
    /// SetXmlTag.
    /// </summary>
    public void SetTaxItemListId(string value)
      {
        DepositToAccount.SetFullName(value);
      }
    public void SetTaxItemFullName(string value)
      {
        DepositToAccount.SetXmlTag(value);
      }
    /// <summary>
    /// Stores the value into CheckNumber through SetValueAndMark.
    /// </summary>
    public void SetMemo(string value)
      {
        CheckNumber.SetValueAndMark(value);
      }
    public void SetCustomerMessageListId(string value)
      {
        PaymentMethod.SetFullName(value);
      }
    public void SetPaymentMethodRef(string value)
      {
        PaymentMethod.SetXmlTag(value);
      }
    /// <summary>
    /// Writes the flag into IsPending through AssignValue.
    /// </summary>
    public void SetIsToBeEmailed(bool value)
      {
        IsPending.AssignValue(value);
      }
    /// <summary>
    /// Passes the value to CreditCardTxnInfo.SetXmlTag; GetSessionParameter calls this for writes
    /// of CreditCardTxnInfo or CCAggregate.
    /// </summary>
    public void SetCustomerMessageFullName(string value)
      {
        CreditCardTxnInfo.SetXmlTag(value);
      }
    /// <summary>
    /// Checks names in this order: the whole credit card block by exact name, then the two
    /// CreditCardTxnInfo sub-paths by prefix, then the four line properties, and otherwise the base
    /// class. Writes leave result at Constants.EmptyValue.
    /// </summary>
    protected internal override string GetSessionParameter(ConfigSource property)
      {
        int index;
        string result = Constants.EmptyValue;
        if (property.NameEquals("CreditCardTxnInfo") || property.NameEquals("CCAggregate"))
        
          {
            if (property.IsRead())
            
              result = GetCompanyFileName();
            else
              SetCustomerMessageFullName(property.GetValue());
          }
        else
        if (property.GetName().StartsWith("CreditCardTxnInfo/CreditCardTxnInputInfo/"))
        
          {
            // 41 equals the length of the prefix tested above,
            // CreditCardTxnInfo/CreditCardTxnInputInfo/, so changing the prefix means changing
            // this number.
            if (property.IsRead())
            
              result = CreditCardTxnInfo.GetFieldValue(HttpText.Slice(property.GetName(),41));
            else
              CreditCardTxnInfo.SetFieldValue(HttpText.Slice(property.GetName(),41),property.GetValue());
          }
        else
        if (property.GetName().StartsWith("CreditCardTxnInfo/CreditCardTxnResultInfo/"))
        
          {
            // 42 equals the length of CreditCardTxnInfo/CreditCardTxnResultInfo/, one more than
            // the input prefix because Result is one letter longer than Input.
            if (property.IsRead())
            
              result = CreditCardTxnInfo.GetFieldValue(HttpText.Slice(property.GetName(),42));
            else
              CreditCardTxnInfo.SetFieldValue(HttpText.Slice(property.GetName(),42),property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.InventorySiteId"))
        
          {
            // These are the same four line properties and accessors as in SalesOrder, applied to
            // SalesReceiptLines with SalesReceiptLine casts.
            index = property.GetIndex();
            if (property.IsRead())
            
              result = ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).MarkModified();
            else
            
              ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).SetValueText(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.InventorySiteName"))
        
          {
            index = property.GetIndex();
            if (property.IsRead())
            
              result = ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).GetOrdinal();
            else
            
              ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).SetEntityTypeName(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.SerialNumber"))
        
          {
            index = property.GetIndex();
            if (property.IsRead())
            
              result = ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).IsModified();
            else
            
              ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).SetOtherText(property.GetValue());
          }
        else
        if (property.NameEquals("LineItems.LotNumber"))
        
          {
            index = property.GetIndex();
            if (property.IsRead())
            
              result = ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).MarkForced();
            else
            
              ((SalesReceiptLine)SalesReceiptLines.GetOwner().GetItem(index)).SetClassName(property.GetValue());
          }
        else
          result = base.GetSessionParameter(property);
        return result;
      }
    /// <summary>
    /// Throws status 752 when IsVersionSupported("5.0") is false, a higher bar than the 3.0 that
    /// sales orders check.
    /// </summary>
    protected internal override void ThrowUpdateNotSupported()
      {
        if (!IsVersionSupported("5.0"))
        
          throw new QbStatusException(752,"QBXMLVersion must be 5.0 or higher to modify Sales Receipts.");
      }
  }
    /// <summary>
    /// Item line for sales receipts; it adds no fields of its own and only sets its tag names.
    /// </summary>
    internal sealed class SalesReceiptLine : ItemLineItem
    {
        public SalesReceiptLine()
          {
            Initialize("SalesReceiptLine",1,1,2);
          }
        /// <summary>
        /// Same order as the sales order line: tags first, then the value and FallbackValue.
        /// </summary>
        public SalesReceiptLine(string value)
          {
            Initialize("SalesReceiptLine",1,1,2);
            SetValue(value);
            FallbackValue = value;
          }
        /// <summary>
        /// After the base setup, calls four AddModField members with the line, group, return and
        /// group-return tag names; the result of the first call is not kept.
        /// </summary>
        protected internal override void OnInitialized()
          {
            base.OnInitialized();
            ((AddModField)this).GetFieldValue("SalesReceiptLine");
            ((AddModField)this).SetModTag("SalesReceiptLineGroup");
            ((AddModField)this).SetTypeName("SalesReceiptLineRet");
            ((AddModField)this).SetEntityTypeName("SalesReceiptLineGroupRet");
          }
    }
    /// <summary>
    /// Wraps one ListReferenceField, created with a null owner under the ItemSalesTax name and the
    /// ItemSalesTaxRef tag; every setter and getter passes straight through to it.
    /// </summary>
    internal sealed class SalesTaxItem : ICloneable
    {
      private ListReferenceField      itemSalesTax;
      public SalesTaxItem()
        {
          itemSalesTax = new ListReferenceField(null,"","ItemSalesTax","ItemSalesTaxRef",0,0,2);
        }
      public SalesTaxItem(string value) : this()
        {
          itemSalesTax.SetValue(value);
        }
      /// <summary>
      /// MemberwiseClone makes a shallow copy, so the clone shares the same itemSalesTax object and
      /// a change made through either one shows in both.
      /// </summary>
      public object Clone()
        {
          return MemberwiseClone();
        }
      /// <summary>
      /// SetTaxRef goes to SetFullName and SetTaxName goes to SetXmlTag on the same reference.
      /// </summary>
      public void SetTaxRef(string value)
        {
          itemSalesTax.SetFullName(value);
        }
      public void SetTaxName(string value)
        {
          itemSalesTax.SetXmlTag(value);
        }
      /// <summary>
      /// GetTaxRef reads GetOrdinal and GetTaxName reads OwnerLacksValue.
      /// </summary>
      public string GetTaxRef()
        {
          return itemSalesTax.GetOrdinal();
        }
      public string GetTaxName()
        {
          return itemSalesTax.OwnerLacksValue();
        }
      /// <summary>
      /// Returns the reference's own XML form from ToXml.
      /// </summary>
      public string GetTaxAsXml()
        {
          return itemSalesTax.ToXml();
        }
    }
    internal sealed partial class AccountRecord : ICloneable
    {
        /// <summary>
        /// Plain account data: after Reset every field is empty text or zero, and each setter below
        /// either stores as given, checks a range, or normalizes through FormatDateTime or
        /// FormatAmount.
        /// </summary>
        private string createdTime;
        private string modifiedTime;
        private int activeStatus;
        private string fullName;
        private string accountNumber;
        private string description;
        private string parentRef;
        private string parentFullName;
        private string balance;
        private string totalBalance;
        private string currencyRef;
        private string taxCodeRef;
        private string contactName;
        private string phone;
        private string email;
        private string fax;
        private string website;
        private string debitBalance;
        private string creditBalance;
        private string openingDebit;
        private string openingCredit;
        private int paidStatus;
        private string category;
        private int itemType = 0;
        private string accountRef;
        private string listId;
        private int accountType = 0;
        private string externalGuid;
        private string cashFlowCategory;
        /// <summary>
        /// The constructor defers to Reset, so a new record and a reset one hold the same values.
        /// </summary>
        public AccountRecord()
          {
            Reset();
          }
        /// <summary>
        /// The copy is shallow, but every field is a string or an int, so changing the copy's
        /// fields leaves the original as it was.
        /// </summary>
        public object Clone()
          {
            return MemberwiseClone();
          }
        /// <summary>
        /// Returns every field to "" or 0; an accountType of 0 makes GetAccountTypeName return
        /// empty text.
        /// </summary>
        public void Reset()
          {
            createdTime = "";
            modifiedTime = "";
            activeStatus = 0;
            fullName = "";
            accountNumber = "";
            description = "";
            parentRef = "";
            parentFullName = "";
            balance = "";
            totalBalance = "";
            currencyRef = "";
            taxCodeRef = "";
            contactName = "";
            phone = "";
            email = "";
            fax = "";
            website = "";
            debitBalance = "";
            creditBalance = "";
            openingDebit = "";
            openingCredit = "";
            paidStatus = 0;
            category = "";
            itemType = 0;
            accountRef = "";
            listId = "";
            accountType = 0;
            externalGuid = "";
            cashFlowCategory = "";
          }
        public void SetListId(string value)
          {
            listId = value;
          }
        /// <summary>
        /// Keeps value as is when it has 19 characters with 'T' at index 10, or 25 characters with
        /// 'T' at index 10 and ':' at index 22, as a yyyy-MM-ddTHH:mm:ss text with or without a
        /// +hh:mm suffix would have. Anything else is rewritten by FormatDateTime, and a null value
        /// throws on Length.
        /// </summary>
        public void SetAccountRef(string value)
          {
            if ((value.Length == 19 && value[10] == 'T') ||
                (value.Length == 25 && value[10] == 'T' && value[22] == ':'))
            
              accountRef = value;
            else
            
              accountRef = FormatDateTime(value);
          }
        /// <summary>
        /// Same shape test as SetAccountRef; SetModifiedTime repeats it for modifiedTime.
        /// </summary>
        public void SetCreatedTime(string value)
          {
            if ((value.Length == 19 && value[10] == 'T') ||
                (value.Length == 25 && value[10] == 'T' && value[22] == ':'))
            
              createdTime = value;
            else
            
              createdTime = FormatDateTime(value);
          }
        public void SetModifiedTime(string value)
          {
            if ((value.Length == 19 && value[10] == 'T') ||
                (value.Length == 25 && value[10] == 'T' && value[22] == ':'))
            
              modifiedTime = value;
            else
            
              modifiedTime = FormatDateTime(value);
          }
        /// <summary>
        /// Unlike SetTaxCodeRefValue, runs the text through FormatDateTime before storing it;
        /// SetCurrencyRef and SetCurrencyRefValue follow the same pattern.
        /// </summary>
        public void SetTaxCodeRef(string value)
          {
            taxCodeRef = FormatDateTime(value);
          }
        public void SetCurrencyRef(string value)
          {
            currencyRef = FormatDateTime(value);
          }
        public void SetTaxCodeRefValue(string value)
          {
            taxCodeRef = value;
          }
        public void SetCurrencyRefValue(string value)
          {
            currencyRef = value;
          }
        /// <summary>
        /// Accepts 0 through 3; any other value throws status 104 and leaves activeStatus
        /// unchanged.
        /// </summary>
        public void SetActiveStatus(int value)
          {
            if (value < 0 || value > 3)
            
              throw new QbStatusException(104,
                           "Illegal value for ActiveStatus");
            activeStatus = value;
          }
        public void SetFullName(string value)
          {
            fullName =  value;
          }
        public void SetAccountNumber(string value)
          {
            accountNumber = value;
          }
        public void SetDescription(string value)
          {
            description = value;
          }
        public void SetParentRef(string value)
          {
            parentRef = value;
          }
        public void SetParentFullName(string value)
          {
            parentFullName = value;
          }
        /// <summary>
        /// FormatAmount checks and pads the text, so "7.5" is stored as "7.50", while "abc" throws
        /// status 106 and leaves balance unchanged.
        /// </summary>
        public void SetBalance(string value)
          {
            balance = FormatAmount(value);
          }
        public void SetTotalBalance(string value)
          {
            totalBalance = FormatAmount(value);
          }
        public void SetContactName(string value)
          {
            contactName = value;
          }
        public void SetPhone(string value)
          {
            phone = value;
          }
        public void SetEmail(string value)
          {
            email = value;
          }
        public void SetFax(string value)
          {
            fax = value;
          }
        public void SetWebsite(string value)
          {
            website = value;
          }
        /// <summary>
        /// Debit and credit are kept apart: setting one clears the other to empty text, so after
        /// any setter call at most one of them holds the new value.
        /// </summary>
        public void SetDebitBalance(string value)
          {
            creditBalance = "";
            debitBalance = value;
          }
        public void SetCreditBalance(string value)
          {
            debitBalance = "";
            creditBalance = value;
          }
        /// <summary>
        /// The opening amounts follow the same rule: setting one clears the other.
        /// </summary>
        public void SetOpeningDebit(string value)
          {
            openingDebit = value;
            openingCredit = "";
          }
        public void SetOpeningCredit(string value)
          {
            openingDebit = "";
            openingCredit = value;
          }
        /// <summary>
        /// Same 0 to 3 range and status 104 as ActiveStatus.
        /// </summary>
        public void SetPaidStatus(int value)
          {
            if (value < 0 || value > 3)
            
              throw new QbStatusException(104,
                           "Illegal value for PaidStatus");
            paidStatus = value;
          }
        public void SetCategory(string value)
          {
            category = value;
          }
        /// <summary>
        /// Accepts 0 to 11; this one throws QbException rather than QbStatusException, still with
        /// status 104.
        /// </summary>
        public void SetItemType(int value)
          {
            if (value < 0 || value >= 12)
            
              throw new QbException(104,
                           "Illegal value for ItemType.");
            itemType = value;
          }
        public void SetExternalGuid(string value)
          {
            externalGuid = value;
          }
        public void SetCashFlowCategory(string value)
          {
            cashFlowCategory = value;
          }
        /// <summary>
        /// Accepts 0 to 16, the same range that GetAccountTypeName names from 1 upward.
        /// </summary>
        public void SetAccountType(int value)
          {
            if (value < 0 || value >= 17)
            
              throw new QbStatusException(104,
                           "Illegal value for this AccountType");
            accountType = value;
          }
        public string GetCreatedTime()
          {
            return createdTime;
          }
        public string GetModifiedTime()
          {
            return modifiedTime;
          }
        public int GetActiveStatus()
          {
            return activeStatus;
          }
        public string GetFullName()
          {
            return fullName;
          }
        public string GetAccountNumber()
          {
            return accountNumber;
          }
        public string GetDescription()
          {
            return description;
          }
        public string GetParentRef()
          {
            return parentRef;
          }
        public string GetParentFullName()
          {
            return parentFullName;
          }
        public string GetBalance()
          {
            return balance;
          }
        public string GetTotalBalance()
          {
            return totalBalance;
          }
        public string GetCurrencyRef()
          {
            return currencyRef;
          }
        public string GetTaxCodeRef()
          {
            return taxCodeRef;
          }
        public string GetContactName()
          {
            return contactName;
          }
        public string GetPhone()
          {
            return phone;
          }
        public string GetEmail()
          {
            return email;
          }
        public string GetFax()
          {
            return fax;
          }
        public string GetWebsite()
          {
            return website;
          }
        public string GetDebitBalance()
          {
            return debitBalance;
          }
        public string GetCreditBalance()
          {
            return creditBalance;
          }
        public string GetOpeningDebit()
          {
            return openingDebit;
          }
        public string GetOpeningCredit()
          {
            return openingCredit;
          }
        public int GetPaidStatus()
          {
            return paidStatus;
          }
        public string GetCategory()
          {
            return category;
          }
        public int GetItemType()
          {
            return itemType;
          }
        public string GetListId()
          {
            return listId;
          }
        public string GetAccountRef()
          {
            return accountRef;
          }
        public int GetAccountType()
          {
            return accountType;
          }
        public string GetExternalGuid()
          {
            return externalGuid;
          }
        public string GetCashFlowCategory()
          {
            return cashFlowCategory;
          }
        /// <summary>
        /// Normalizes a time text through a new DateField: SetValue, then reads the result back
        /// through OwnerLacksValue.
        /// </summary>
        private string FormatDateTime(string value)
          {
            DateField field = new DateField();
            field.SetValue(value);
            return field.OwnerLacksValue();
          }
        /// <summary>
        /// Runs ParseAmount on a new DollarAmount, so a parse failure reaches the calling setter as
        /// status 106.
        /// </summary>
        private string FormatAmount(string value)
          {
            DollarAmount amount = new DollarAmount();
            amount.ParseAmount(value);
            return amount.OwnerLacksValue();
          }
        /// <summary>
        /// Maps codes 1 to 16 to type names, with one case for each code; 16 is listed out of
        /// order. 0 and any other value return empty text.
        /// </summary>
        public string GetAccountTypeName()
          {
            switch (GetAccountType())
            {
            case 1:
              return "AccountsPayable";
            case 2:
              return "AccountsReceivable";
            case 3:
              return "Bank";
            case 4:
              return "CostOfGoodsSold";
            case 5:
              return "CreditCard";
            case 6:
              return "Equity";
            case 7:
              return "Expense";
            case 8:
              return "FixedAsset";
            case 9:
              return "Income";
            case 10:
              return "LongTermLiability";
            case 16:
              return "NonPosting";
            case 11:
              return "OtherAsset";
            case 12:
              return "OtherCurrentAsset";
            case 13:
              return "OtherCurrentLiability";
            case 14:
              return "OtherExpense";
            case 15:
              return "OtherIncome";
            default:
              return "";
            }
          }
    }
    /// <summary>
    /// Amount field stored as text: Value is the current text, and initialValue is the default
    /// given at construction, which HoldsValue compares against.
    /// </summary>
    internal class DollarAmount : DataField
    {
        protected internal string Value;
        protected internal string initialValue;
        /// <summary>
        /// Leaves Value and initialValue null; FormatAmount uses this form and sets Value through
        /// ParseAmount before reading it.
        /// </summary>
        internal DollarAmount()
          {
          }
        internal DollarAmount(object owner,string defaultValue,string fieldName,string xmlTag,int addLevel,
                           int modLevel,int queryLevel) : base(owner,fieldName,xmlTag,addLevel,modLevel,queryLevel)
          {
            Value = defaultValue;
            initialValue = defaultValue;
          }
        /// <summary>
        /// Stores the text raw through SetValue, without any of ParseAmount's checks or padding.
        /// </summary>
        internal void SetText(string text)
          {
            SetValue(text);
          }
        /// <summary>
        /// Checks the text and pads it to at least two decimals, keeping an optional leading minus
        /// and trailing percent sign. Empty or null input marks the field included and leaves Value
        /// empty. For example, "12" and "12." become "12.00", "12.5" becomes "12.50", "7.5%"
        /// becomes "7.50%", and "1.234" stays as it is.
        /// </summary>
        internal void ParseAmount(string text)
          {
            // Value is cleared first, so if a later character throws, the field stays included
            // with an empty Value.
            SetIncluded(true);
            Value = "";
            if (text == null || text.Length == 0)
            
              return;
            int point = -1;
            bool percent = false;
            // Scanning starts past a leading '-'; a minus anywhere else falls into the error
            // branch.
            for (int index = text[0] == '-' ? 1 : 0; index < text.Length; ++index)
            
              {
                char ch = text[index];
                if (ch == '.')
                
                  {
                    // A second '.' is rejected, so "1.2.3" throws status 106.
                    if (point != -1)
                    
                      throw new QbStatusException(106,"Failure to parse " + text +
                                       " as dollar amount.");
                    point = index;
                  }
                else
                if (ch >= '0' && ch <= '9' || ch == '%' && index == text.Length - 1)
                
                  {
                    // '%' is accepted only as the last character, so "5%0" throws status 106.
                    if (ch == '%')
                    
                      percent = true;
                  }
                else
                  throw new QbStatusException(106,"Failure to parse " + text +
                                   " as dollar amount.");
              }
            SetIncluded(true);
            Value = text;
            // The percent sign is removed before padding and added back afterwards. point was
            // found in the original text, but '%' is always last there, so removing it does not
            // move that index.
            if (percent)
            
              Value = Value.Substring(0,Value.Length - 1);
            // point is compared with the length after the sign is removed: at the last index,
            // "12." needs "00"; one before the end, "12.5" needs "0".
            if (point == -1)
            
              Value += ".00";
            else
            if (point == Value.Length - 1)
            
              Value += "00";
            else
            if (point == Value.Length - 2)
            
              Value += "0";
            if (percent)
            
              Value += "%";
          }
        internal override void SetValue(string text)
          {
            Value = text;
          }
        internal override string ToXmlValue()
          {
            return Value;
          }
        internal string OwnerLacksValue()
          {
            return Value;
          }
        /// <summary>
        /// True once Value differs from the default given at construction, for example a default of
        /// "" with Value "5.00".
        /// </summary>
        internal override bool HoldsValue()
          {
            return !Value.Equals(initialValue);
          }
        /// <summary>
        /// Wraps ToXmlValue in an element named by GetTag, giving
        /// &lt;TotalAmount&gt;5.00&lt;/TotalAmount&gt; when GetTag returns TotalAmount.
        /// </summary>
        internal override string ToXml()
          {
            return "<" + GetTag() + ">" + ToXmlValue() + "</" + GetTag() + ">";
          }
    }
  /// <summary>
  /// DollarAmount whose HoldsValue also depends on the owning connection.
  /// </summary>
  internal sealed class CurrencyAmount : DollarAmount
  {
    internal CurrencyAmount(object owner,string defaultValue,string fieldName,string xmlTag,int addLevel,int modLevel,
                int queryLevel) : base(owner,defaultValue,fieldName,xmlTag,addLevel,modLevel,queryLevel)
      {
      }
    /// <summary>
    /// Casts the owner to QbConnection and reports a held value only when HasOnlineTickets is true;
    /// otherwise it returns false even if Value has changed.
    /// </summary>
    internal override bool HoldsValue()
      {
        if (((QbConnection)GetOwner()).HasOnlineTickets())
        
          return base.HoldsValue();
        else
          return false;
      }
  }
}

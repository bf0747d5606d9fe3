/*
 * Models one item-group line of a transaction, both for reading a response and for building a
 * modify request. ParseXml copies a group element's child values into the scalar fields and
 * ItemGroupRef. It then picks GroupType from the root element's name prefix and hands the same
 * reader to ItemLines. SetGroupType keeps GroupType and the tag names of ItemLines in step.
 * GetCompanyFileName switches on that GroupType to choose the wrapping Mod tag and the container
 * that rewrites the stored lines under their Mod tag. Every switch on GroupType and the prefix
 * chain in ParseXml share one mapping of 0 to 6, so a new group type has to be added to each of
 * them.
 */
using System;

namespace QbXml.Transactions
{
    ///this class is a list of item line tags
    sealed class ItemLineList : LineContainer
    {
        internal ItemLineList(object owner, string itemName, string listName, string itemRetName, string listRetName, int addUsage, int modUsage, int queryUsage) : base(owner, itemName, listName, itemRetName, listRetName, addUsage, modUsage, queryUsage)
        {
        }
        /// <summary>
        /// Appends a new ItemLineMod built from the line's XML, then configures the last entry of
        /// Lines from this container's ItemRef, ItemName, Description and Quantity, in that order.
        /// The casts resolve these calls against the AddModField type.
        /// </summary>
        public override void AddLine(string line)
        {
            base.Lines.Add(new ItemLineMod(line));
            ((AddModField)((ItemLineMod)base.Lines.GetLast())).GetFieldValue(ItemRef);
            ((AddModField)((ItemLineMod)base.Lines.GetLast())).SetTypeName(this.ItemName);
            ((AddModField)((ItemLineMod)base.Lines.GetLast())).SetModTag(this.Description);
            ((AddModField)((ItemLineMod)base.Lines.GetLast())).SetEntityTypeName(this.Quantity);
        }
    }

    ///an item group line with a tag wrapper around the item lines
    sealed class ItemGroup : QbXmlRequestBase
    {
        ///XML:ItemGroupRef
        internal ListReferenceField ItemGroupRef = null;
        ///XML:Quantity
        internal NumericTextField Quantity = null;
        /// <summary>
        /// Holds the group's lines. SetGroupType changes its item name and ref so they follow
        /// GroupType, and GetCompanyFileName serializes it again to rebuild the lines under Mod
        /// tags.
        /// </summary>
        internal ItemLineList ItemLines = null;
        //store an int by which we can distinguish the structure(s) we return
        internal int GroupType = 0;
        /// <summary>
        /// Goes into the TxnLineID element of the modify XML exactly as stored. It is filled by
        /// ParseXml or NotifyStatusText and read back through GetXPathText.
        /// </summary>
        internal string TxnLineId = "";
        internal string Desc = "";
        internal bool IsLocked = false;
        /// <summary>
        /// Filled only by ParseXml and read by GetXElement. GetCompanyFileName doesn't write it
        /// back into the modify XML.
        /// </summary>
        internal string TotalAmount = "";
        internal string UnitOfMeasure = "";

        public ItemGroup(object listener, object connection) : base(connection)
        {
            ResetState();
        }
        /// <summary>
        /// Rebuilds every field from scratch so a reused object keeps nothing from an earlier
        /// parse. Quantity and ItemGroupRef get fresh objects, and ItemLines starts with the
        /// generic ItemLine and ItemLineRet names that match GroupType 0. All strings return to
        /// empty.
        /// </summary>
        internal protected override void ClearState()
        {
            Quantity = (new NumericTextField(this, "", "Quantity", "Quantity", 1, 1, 2));
            ItemGroupRef = (new ListReferenceField(this, "", "ItemGroupRef", "ItemGroupRef", 1, 1, 2));
            ItemLines = new ItemLineList(this, "ItemLine", "ItemLineGroup", "ItemLineRet", "ItemLineGroupRet", 1, 1, 2);
            IsLocked = false;
            GroupType = 0;
            Desc = "";
            TxnLineId = "";
            TotalAmount = "";
            UnitOfMeasure = "";
        }
        internal override string DataExtEndTag()
        {
            return "";
        }
        internal override string DataExtElementName()
        {
            string result = "";
            return result;
        }
        internal override string QueryElementName()
        {
            string result = "";
            return result;
        }
        internal override string ReturnFilter()
        {
            string result = "";
            return result;
        }
        internal override string ObjectName()
        {
            string result = "";
            return result;
        }
        /// <summary>
        /// SetConnectionString writes ItemGroupRef's XmlTag and SetMessageSetId writes its
        /// FullName. BuildGetXml writes Quantity's XmlTag.
        /// </summary>
        public void SetConnectionString(string value)
        {
            this.ItemGroupRef.SetXmlTag(value);
        }
        public void SetMessageSetId(string value)
        {
            this.ItemGroupRef.SetFullName(value);
        }
        public void BuildGetXml(string value)
        {
            Quantity.SetXmlTag(value);
        }
        /// <summary>
        /// NotifyStatusText stores TxnLineId and SendRequest stores Desc. ParseXml calls both for
        /// the TxnLineID and Desc elements.
        /// </summary>
        public void NotifyStatusText(string value)
        {
            TxnLineId = value;
        }
        public void SendRequest(string value)
        {
            Desc = value;
        }
        /// <summary>
        /// Accepts 0 to 6 and throws QbStatusException 104 otherwise. The check comes before
        /// GroupType changes, so a bad value leaves the previous type and tags in place. The switch
        /// then renames the item name and ref of ItemLines. For example, 3 sets InvoiceLineRet and
        /// InvoiceLine, while 0 falls to the default ItemLineRet and ItemLine.
        /// </summary>
        public void SetGroupType(int groupType)
        {
            if (groupType < 0 || groupType >= 7)
                throw new QbStatusException(104, "Invalid value for GroupType.");
            GroupType = groupType;

            switch (GroupType)
            {
                case 4: 
                    ItemLines.SetItemName("PurchaseOrderLineRet");
                    ItemLines.SetItemRef("PurchaseOrderLine");
                    break;
                case 2:
                    ItemLines.SetItemName("EstimateLineRet");
                    ItemLines.SetItemRef("EstimateLine");
                    break;
                case 5:
                    ItemLines.SetItemName("SalesOrderLineRet");
                    ItemLines.SetItemRef("SalesOrderLine");
                    break;
                case 6:
                    ItemLines.SetItemName("SalesReceiptLineRet");
                    ItemLines.SetItemRef("SalesReceiptLine");
                    break;
                case 3:
                    ItemLines.SetItemName("InvoiceLineRet");
                    ItemLines.SetItemRef("InvoiceLine");
                    break;
                case 1:
                    ItemLines.SetItemName("CreditMemoLineRet");
                    ItemLines.SetItemRef("CreditMemoLine");
                    break;

                default:
                    ItemLines.SetItemName("ItemLineRet");
                    ItemLines.SetItemRef("ItemLine");
                    break;
            }
        }
        public void SetUnitOfMeasure(string value)
        {
            UnitOfMeasure = value;
        }
        public string GetItemGroupRefValue()
        {
            string result = this.ItemGroupRef.OwnerLacksValue();
            return result;
        }
        public string QueryDataExt()
        {
            string result = this.ItemGroupRef.GetOrdinal();
            return result;
        }
        public string GetXPathText()
        {
            string result = TxnLineId;
            return result;
        }
        /// <summary>
        /// Returns GroupType. GetModOpenTag, GetModCloseTag and GetCompanyFileName all switch on
        /// this value.
        /// </summary>
        public int GetXChildCount()
        {
            int result = GroupType;
            return result;
        }
        public string GetXElement()
        {
            string result = this.TotalAmount;
            return result;
        }
        public ConnectionList GetXText()
        {
            ConnectionList result = ItemLines.GetOwner();
            return result;
        }

        /// <summary>
        /// Maps GroupType to the element that wraps the modify XML, for example 4 to
        /// PurchaseOrderLineGroupMod. GetModCloseTag must return the matching closing tag for each
        /// case, or the output won't be well formed.
        /// </summary>
        private string GetModOpenTag()
        {
            switch (GetXChildCount())
            {
                case 4: return "<PurchaseOrderLineGroupMod>";
                case 2: return "<EstimateLineGroupMod>";
                case 5: return "<SalesOrderLineGroupMod>";
                case 6: return "<SalesReceiptLineGroupMod>";
                case 3: return "<InvoiceLineGroupMod>";
                case 1: return "<CreditMemoLineGroupMod>";
                default: return "<ItemGroupLineMod>";
            }
        }
        private string GetModCloseTag()
        {
            switch (GetXChildCount())
            {
                case 4: return "</PurchaseOrderLineGroupMod>";
                case 2: return "</EstimateLineGroupMod>";
                case 5: return "</SalesOrderLineGroupMod>";
                case 6: return "</SalesReceiptLineGroupMod>";
                case 3: return "</InvoiceLineGroupMod>";
                case 1: return "</CreditMemoLineGroupMod>";
                default: return "</ItemGroupLineMod>";
            }
        }
        /// <summary>
        /// Builds the modify XML in a fixed order: open tag, TxnLineID, ItemGroupRef, optional
        /// Quantity and UnitOfMeasure, the lines, and the close tag. Stored strings are
        /// concatenated into the result as they are.
        /// </summary>
        public string GetCompanyFileName()
        {
            string xml = "";

            xml = xml + GetModOpenTag() + 
                "<TxnLineID>"+TxnLineId+"</TxnLineID>"+
                ItemGroupRef.ToXml();
            // Quantity is written when it holds a value or is marked included. ParseXml clears the
            // included mark, so after a parse only a held value gets written.
            if (Quantity.HoldsValue() || Quantity.Included)
            {
                xml = xml + Quantity.ToXml();
            }
            // An empty UnitOfMeasure leaves the element out entirely.
            if (this.UnitOfMeasure.Length > 0)
            {
                xml= xml + "<UnitOfMeasure>"+this.UnitOfMeasure+"</UnitOfMeasure>";

            }
            // The stored lines are serialized and parsed once more so they can be written under
            // the Mod tag of the group's type. Wrapping them in Dummy gives the fragment a single
            // root, since it may hold several sibling line elements.
            if (ItemLines.HoldsValue())
            {
                XmlTextCodec codec;
                codec = new XmlTextCodec();
                codec.SetLenient(true);
                codec.Parse("<Dummy>" + ItemLines.SerializeAt(1) + "</Dummy>");
                // Each case builds a temporary container from the line tag and its Mod tag, for
                // example InvoiceLine with InvoiceLineMod for GroupType 3. It parses the lines
                // from the codec and appends them at level 1. The container class differs by type,
                // and the default case covers GroupType 0.
                switch (GetXChildCount())
                {
                    case 4:
                        LineItemField purchaseOrderLines = new LineItemField(this, "PurchaseOrderLine", "", "PurchaseOrderLineMod", "", 1, 1, 2);
                        purchaseOrderLines.ParseLines(codec);
                        xml = xml + purchaseOrderLines.SerializeAt(1);
                        break;
                    case 2:
                        EntryList estimateLines = new EntryList(this, "EstimateLine", "", "EstimateLineMod", "", 1, 1, 2);
                        estimateLines.ParseLines(codec);
                        xml = xml + estimateLines.SerializeAt(1);
                        break;
                    case 5:
                        StringCollection salesOrderLines = new StringCollection(this, "SalesOrderLine", "", "SalesOrderLineMod", "", 1, 1, 2);
                        salesOrderLines.ParseLines(codec);
                        xml += salesOrderLines.SerializeAt(1);
                        break;
                    case 6:
                        ItemLineItemList salesReceiptLines = new ItemLineItemList(this, "SalesReceiptLine", "", "SalesReceiptLineMod", "", 1, 1, 2);
                        salesReceiptLines.ParseLines(codec);
                        xml = xml + salesReceiptLines.SerializeAt(1);
                        break;
                    case 3:
                        ItemLineItemList invoiceLines= new ItemLineItemList(this, "InvoiceLine","", "InvoiceLineMod", "", 1, 1, 2);
                        invoiceLines.ParseLines(codec);
                        xml = xml + invoiceLines.SerializeAt(1);
                        break;
                    case 1:
                        ItemLineItemList creditMemoLines= new ItemLineItemList(this, "CreditMemoLine", "", "CreditMemoLineMod", "", 1, 1, 2);
                        creditMemoLines.ParseLines(codec);
                        xml = xml + creditMemoLines.SerializeAt(1);
                        break;
                    default:
                        ValueListField itemLines = new ValueListField(this, "ItemLine", "", "ItemLineMod", "", 1, 1, 2);
                        itemLines.ParseLines(codec);
                        xml = xml + itemLines.SerializeAt(1);
                        break;
                }
            }
            xml += GetModCloseTag();
            return xml;
        }
        /// <summary>
        /// Parses leniently and moves to the first root element. Known child elements are copied
        /// into this object, and any other children are passed over in this loop.
        /// </summary>
        public void ParseXml(string xml)
        {
            XmlTextCodec reader = new XmlTextCodec();
            reader.SetLenient(true);
            reader.Parse(xml);
            reader.SelectPath("/[1]");
            XmlElement root = reader.Current;
            string rootName = root.GetName();
            ConnectionList children = root.GetChildren();

            for (int index = 0; index < children.GetCount(); ++index)
            {
                XmlElement child = (XmlElement)children.GetItem(index);
                string name = child.GetName();
                if (name.Equals("TxnLineID"))
                {
                    this.NotifyStatusText(child.GetText());
                }
                else if (name.Equals("Quantity"))
                {
                    Quantity.SetValue(child.GetText());
                }
                else if (name.Equals("UnitOfMeasure"))
                {
                    this.UnitOfMeasure = child.GetText();
                }
                else if (name.Equals("TotalAmount"))
                {
                    this.TotalAmount = child.GetText();
                }
                else if (name.Equals("Desc"))
                {
                    this.SendRequest(child.GetText());
                }
                else if (name.Equals("ItemGroupRef"))
                {
                    // The reference value comes from reader.GetAltValue(child) rather than from
                    // the child's text.
                    this.ItemGroupRef.SetValue(reader.GetAltValue(child));
                }
            }

            // Clearing the included mark here means GetCompanyFileName writes Quantity only when
            // it holds a value.
            Quantity.SetIncluded(false);
            // GroupType is chosen by the root name's prefix, so both Ret and Mod forms match. For
            // example, InvoiceLineGroupRet gives 3, and an unmatched name gives 0.
            if (rootName.StartsWith("PurchaseOrderLineGroup"))
            {
                SetGroupType(4);
            }
            else if (rootName.StartsWith("EstimateLineGroup"))
            {
                SetGroupType(2);
            }
            else if (rootName.StartsWith("SalesOrderLineGroup"))
            {
                SetGroupType(5);
            }
            else if (rootName.StartsWith("SalesReceiptLineGroup"))
            {
                SetGroupType(6);
            }
            else if (rootName.StartsWith("InvoiceLineGroup"))
            {
                SetGroupType(3);
            }
            else if (rootName.StartsWith("CreditMemoLineGroup"))
            {
                SetGroupType(1);
            }
            else
            {
                SetGroupType(0);
            }
            // Runs after SetGroupType so that ItemLines already carries the tag names of the
            // detected type when it parses the lines from the same reader.
            ItemLines.ParseLines(reader);
        }
    }
}

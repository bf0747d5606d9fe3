using System;

namespace QbXml.Transactions
{
    /// <summary>
    /// Item list object for every item type (ItemServiceAdd, ItemInventoryMod, ItemQueryRq ...).
    /// The type (SetPriority: 1 service, 2 inventory, 3 non-inventory, 4 payment, 5 discount,
    /// 6 sales tax, 7 subtotal, 8 other charge, 9 inventory assembly, 10 group, 11 sales tax group,
    /// 12 fixed asset; 0 unknown) decides the element names and which fields are written; a reply
    /// sets the type from its Ret element. Accessors follow EItem's calls (see each member).
    /// </summary>
    internal sealed class ItemCore : QueryRequestBase
    {
        private static readonly string[] TypeNames = { "Item", "ItemService", "ItemInventory", "ItemNonInventory", "ItemPayment", "ItemDiscount", "ItemSalesTax", "ItemSubtotal", "ItemOtherCharge", "ItemInventoryAssembly", "ItemGroup", "ItemSalesTaxGroup", "ItemFixedAsset" };

        private int itemType;
        internal TextField ListId;
        internal TextField TimeCreated;
        internal TextField TimeModified;
        internal TextField EditSequence;
        internal TextField Name;
        internal TextField FullName;
        internal BooleanField IsActive;
        internal ListReferenceField Parent;
        internal IntField Sublevel;
        internal ListReferenceField SalesTaxCode;
        internal TextField Description;
        internal DollarAmount Price;
        internal NumericTextField PricePercent;
        internal ListReferenceField Account;
        internal DateField SalesDate;
        internal TextField PurchaseDescription;
        internal DollarAmount PurchaseCost;
        internal DateField PurchaseDate;
        internal ListReferenceField ExpenseAccount;
        internal ListReferenceField PreferredVendor;
        internal ListReferenceField CogsAccount;
        internal ListReferenceField AssetAccount;
        internal ListReferenceField PurchaseTaxCode;
        internal BooleanField TaxIncluded;
        internal DollarAmount AverageCost;
        private DataField[] typeFields;
        internal NumericTextField ReorderPoint;
        internal NumericTextField QuantityOnHand;
        internal DollarAmount TotalValue;
        internal InventoryGroupLine GroupLines;
        internal PlainLineGroup SalesTaxItems;
        private ItemAggregate salesOrPurchase;
        private ItemAggregate salesAndPurchase;
        private readonly ItemPurchaseView purchaseView;

        public ItemCore(object component, object owner) : base(owner)
        {
            if (component is ItemComponentBase)
                Listener = (ItemComponentBase)component;
            purchaseView = new ItemPurchaseView(this);
            ClearState();
        }

        internal override string ObjectName()
        {
            return TypeNames[itemType];
        }

        protected internal override bool IsObjectName(string name)
        {
            return name.StartsWith("Item");
        }

        protected internal override void ClearState()
        {
            ListId = new TextField(this, "", "Id", "ListID", 2, 0, 2);
            TimeCreated = new TextField(this, "", "TimeCreated", "TimeCreated", 2, 2, 0);
            TimeModified = new TextField(this, "", "TimeModified", "TimeModified", 2, 2, 0);
            EditSequence = new TextField(this, "", "EditSequence", "EditSequence", 2, 0, 2, 16);
            Name = new TextField(this, "", "Name", "Name", 0, 1, 2, 31);
            FullName = new TextField(this, "", "FullName", "FullName", 2, 2, 0);
            IsActive = new BooleanField(this, true, "IsActive", "IsActive", 1, 1, 2);
            Parent = new ListReferenceField(this, "", "Parent", "ParentRef", 1, 1, 2);
            Sublevel = new IntField(this, 0, "Sublevel", "Sublevel", 2, 2, 0);
            SalesTaxCode = new ListReferenceField(this, "", "SalesTaxCode", "SalesTaxCodeRef", 1, 1, 2);
            Description = new TextField(this, "", "Description", "ItemDesc", 1, 1, 2, 4095);
            Price = new DollarAmount(this, "", "Price", "Price", 1, 1, 2);
            PricePercent = new NumericTextField(this, "", "PricePercent", "PricePercent", 1, 1, 2);
            Account = new ListReferenceField(this, "", "Account", "AccountRef", 1, 1, 2);
            SalesDate = new DateField(this, "", "SalesDate", "SalesDate", 1, 1, 2);
            PurchaseDescription = new TextField(this, "", "PurchaseDescription", "PurchaseDesc", 1, 1, 2, 4095);
            PurchaseCost = new DollarAmount(this, "", "PurchaseCost", "PurchaseCost", 1, 1, 2);
            PurchaseDate = new DateField(this, "", "PurchaseDate", "PurchaseDate", 1, 1, 2);
            ExpenseAccount = new ListReferenceField(this, "", "ExpenseAccount", "ExpenseAccountRef", 1, 1, 2);
            PreferredVendor = new ListReferenceField(this, "", "PreferredVendor", "PrefVendorRef", 1, 1, 2);
            CogsAccount = new ListReferenceField(this, "", "COGSAccount", "COGSAccountRef", 1, 1, 2);
            AssetAccount = new ListReferenceField(this, "", "AssetAccount", "AssetAccountRef", 1, 1, 2);
            PurchaseTaxCode = new ListReferenceField(this, "", "PurchaseTaxCode", "PurchaseTaxCodeRef", 1, 1, 2);
            TaxIncluded = new BooleanField(this, false, "TaxIncluded", "IsTaxIncluded", 1, 1, 2);
            AverageCost = new DollarAmount(this, "", "InventoryAverageCost", "AverageCost", 2, 2, 0);
            // The settings of single item types (inventory, payment, sales tax, other charge, fixed
            // asset, units of measure) the operations read and write for every item.
            typeFields = new DataField[]
            {
                new DateField(this, "", "InventoryDate", "InventoryDate", 1, 1, 2),
                new NumericTextField(this, "", "InventoryQuantityOnOrder", "QuantityOnOrder", 2, 2, 0),
                new NumericTextField(this, "", "InventoryQuantityOnSalesOrder", "QuantityOnSalesOrder", 2, 2, 0),
                new TextField(this, "", "PartNumber", "ManufacturerPartNumber", 1, 1, 2, 31),
                new ListReferenceField(this, "", "PaymentMethod", "PaymentMethodRef", 1, 1, 2),
                new NumericTextField(this, "", "TaxRate", "TaxRate", 1, 1, 2),
                new ListReferenceField(this, "", "TaxVendor", "TaxVendorRef", 1, 1, 2),
                new TextField(this, "", "SpecialItemType", "SpecialItemType", 1, 1, 2),
                new TextField(this, "", "AssetAcquiredAs", "AcquiredAs", 1, 1, 2),
                new TextField(this, "", "VendorOrPayeeName", "VendorOrPayeeName", 1, 1, 2, 50),
                new DollarAmount(this, "", "SalesExpense", "SalesExpense", 1, 1, 2),
                new TextField(this, "", "AssetDescription", "AssetDesc", 1, 1, 2, 50),
                new TextField(this, "", "AssetLocation", "Location", 1, 1, 2, 50),
                new TextField(this, "", "AssetPONumber", "PONumber", 1, 1, 2, 30),
                new TextField(this, "", "AssetSerialNumber", "SerialNumber", 1, 1, 2, 30),
                new DateField(this, "", "AssetWarrantyExpires", "WarrantyExpDate", 1, 1, 2),
                new TextField(this, "", "AssetNotes", "Notes", 1, 1, 2, 4095),
                new TextField(this, "", "AssetNumber", "AssetNumber", 1, 1, 2, 10),
                new DollarAmount(this, "", "AssetCostBasis", "CostBasis", 1, 1, 2),
                new DollarAmount(this, "", "AssetDepreciation", "YearEndAccumulatedDepreciation", 1, 1, 2),
                new DollarAmount(this, "", "AssetBookValue", "YearEndBookValue", 1, 1, 2),
                new ListReferenceField(this, "", "UnitOfMeasure", "UnitOfMeasureSetRef", 1, 1, 2)
            };
            ReorderPoint = new NumericTextField(this, "", "ReorderPoint", "ReorderPoint", 1, 1, 2);
            QuantityOnHand = new NumericTextField(this, "", "QuantityOnHand", "QuantityOnHand", 1, 2, 2);
            TotalValue = new DollarAmount(this, "", "TotalValue", "TotalValue", 1, 2, 2);
            GroupLines = new InventoryGroupLine(this, "ItemGroupLine", "", "ItemGroupLine", "", 1, 1, 2);
            SalesTaxItems = new PlainLineGroup(this, "ItemSalesTaxRef", "", "ItemSalesTaxRef", "", 1, 1, 2);
            salesOrPurchase = new ItemAggregate(this, "SalesOrPurchase");
            salesAndPurchase = new ItemAggregate(this, "SalesAndPurchase");
            this.PrepareField(0);
        }

        /// <summary>
        /// Lays the fields out for the current type, in that type's element order; the
        /// description, price and account take the element names of the type.
        /// </summary>
        protected internal override void PrepareField(int op)
        {
            Description.Tag = "ItemDesc";
            Price.Tag = "Price";
            PricePercent.Tag = "PricePercent";
            Account.Tag = "AccountRef";
            salesOrPurchase.Fields = new DataField[0];
            salesOrPurchase.FieldCount = 0;
            salesAndPurchase.Fields = new DataField[0];
            salesAndPurchase.FieldCount = 0;
            DataField[] head = { ListId, TimeCreated, TimeModified, EditSequence, Name, FullName, IsActive };
            DataField[] body;
            switch (itemType)
            {
                case 1:
                case 3:
                case 8:
                    if (PurchaseDescription.HoldsValue() || PurchaseCost.HoldsValue() || ExpenseAccount.HoldsValue() || PreferredVendor.HoldsValue())
                    {
                        Description.Tag = "SalesDesc";
                        Price.Tag = "SalesPrice";
                        Account.Tag = "IncomeAccountRef";
                        salesAndPurchase.SetChildren(new DataField[] { Description, Price, Account, PurchaseDescription, PurchaseCost, ExpenseAccount, PreferredVendor });
                    }
                    else
                    {
                        Description.Tag = "Desc";
                        salesOrPurchase.SetChildren(new DataField[] { Description, Price, PricePercent, Account });
                    }
                    body = new DataField[] { Parent, Sublevel, SalesTaxCode, salesOrPurchase, salesAndPurchase };
                    break;
                case 2:
                case 9:
                    Description.Tag = "SalesDesc";
                    Price.Tag = "SalesPrice";
                    Account.Tag = "IncomeAccountRef";
                    body = new DataField[] { Parent, Sublevel, SalesTaxCode, Description, Price, Account, PurchaseDescription, PurchaseCost, CogsAccount, PreferredVendor, AssetAccount, ReorderPoint, QuantityOnHand, TotalValue, GroupLines };
                    GroupLines.SetAssemblyMode(true);
                    break;
                case 4:
                    Account.Tag = "DepositToAccountRef";
                    body = new DataField[] { Description, Account };
                    break;
                case 5:
                    Price.Tag = "DiscountRate";
                    PricePercent.Tag = "DiscountRatePercent";
                    body = new DataField[] { Parent, Sublevel, Description, SalesTaxCode, Price, PricePercent, Account };
                    break;
                case 6:
                    Price.Tag = "TaxRate";
                    body = new DataField[] { Description, Price };
                    break;
                case 10:
                    GroupLines.SetAssemblyMode(false);
                    body = new DataField[] { Description, GroupLines };
                    break;
                case 11:
                    body = new DataField[] { Description, SalesTaxItems };
                    break;
                case 12:
                    body = new DataField[] { PurchaseDescription, PurchaseDate, PurchaseCost, AssetAccount, SalesDate };
                    break;
                default:
                    body = new DataField[] { Parent, Sublevel, Description };
                    break;
            }
            // The type settings, the tax-included flag and the purchase tax code (international
            // editions) and the read-only average cost are kept for every type, last; they are
            // written only when set.
            Fields = new DataField[head.Length + body.Length + typeFields.Length + 3];
            head.CopyTo(Fields, 0);
            body.CopyTo(Fields, head.Length);
            typeFields.CopyTo(Fields, head.Length + body.Length);
            Fields[Fields.Length - 3] = AverageCost;
            Fields[Fields.Length - 2] = TaxIncluded;
            Fields[Fields.Length - 1] = PurchaseTaxCode;
            FieldCount = Fields.Length;
        }

        /// <summary>
        /// The reply's Ret element names the type; the fields are laid out for it before loading.
        /// </summary>
        protected internal override void HandleResponseDocument(string str, bool isRead)
        {
            int start = str.IndexOf('<');
            if (start >= 0)
            {
                int end = start + 1;
                while (end < str.Length && (Char.IsLetterOrDigit(str[end]) || str[end] == '_'))
                    end++;
                string root = str.Substring(start + 1, end - start - 1);
                if (root.EndsWith("Ret"))
                {
                    int index = Array.IndexOf(TypeNames, root.Substring(0, root.Length - 3));
                    if (index > 0)
                        itemType = index;
                }
            }
            PrepareField(1);
            base.HandleResponseDocument(str, isRead);
        }

        protected internal override void OnResponseParsed(XmlTextCodec reader)
        {
            GroupLines.ParseLines(reader);
            SalesTaxItems.ParseLines(reader);
        }

        protected internal override void ThrowUpdateNotSupported()
        {
            if (itemType == 0)
                throw new QbStatusException(421, "The item type must be set to modify an item.");
        }

        public void SetPriority(int type)
        {
            if (type < 0 || type >= TypeNames.Length)
                throw new QbStatusException(104, "Illegal value " + type + " for the item type.");
            itemType = type;
            PrepareField(0);
        }

        public int GetPriority()
        {
            return itemType;
        }

        /// <summary>Name (EItem reads it back through GetTaxCategory).</summary>
        public void SetCategory(string value)
        {
            Name.SetValueAndMark(value);
        }

        /// <summary>The parent's full name (the operations' parentname).</summary>
        public string GetCategory()
        {
            return Parent.GetOrdinal();
        }

        /// <summary>The item's ListID (EItem.GetRemarks, the operations' id).</summary>
        public new string GetSupportedVersions()
        {
            return ListId.OwnerLacksValue();
        }

        /// <summary>Description (sales description for the types that have one).</summary>
        public void SetBarcode(string value)
        {
            Description.SetValueAndMark(value);
        }

        public string GetBarcode()
        {
            return Description.OwnerLacksValue();
        }

        /// <summary>Parent item by full name.</summary>
        public void SetDisplayName(string value)
        {
            Parent.SetFullName(value);
        }

        /// <summary>Parent item by ListID.</summary>
        public new void SetOwner(string value)
        {
            Parent.SetXmlTag(value);
        }

        public new string GetOwner()
        {
            return Parent.OwnerLacksValue();
        }

        /// <summary>Income (or deposit, discount) account by full name.</summary>
        public void SetCode(string value)
        {
            Account.SetFullName(value);
        }

        public string GetCode()
        {
            return Account.GetOrdinal();
        }

        /// <summary>The account by ListID.</summary>
        public void SetDescription(string value)
        {
            Account.SetXmlTag(value);
        }

        public string GetPrimaryKey()
        {
            return Account.OwnerLacksValue();
        }

        /// <summary>Date sold (fixed assets).</summary>
        public void SetGroup(string value)
        {
            ((TextField)SalesDate).SetValueAndMark(value);
        }

        public string GetGroup()
        {
            return SalesDate.OwnerLacksValue();
        }

        /// <summary>Price (sales price, discount or tax rate by type).</summary>
        public void SetAlias(string value)
        {
            Price.ParseAmount(value);
        }

        public string GetAlias()
        {
            return Price.OwnerLacksValue();
        }

        public void SetModel(string value)
        {
            PricePercent.SetXmlTag(value);
        }

        public string GetModel()
        {
            return PricePercent.OwnerLacksValue();
        }

        /// <summary>Sales tax code by ListID.</summary>
        public void SetTags(string value)
        {
            SalesTaxCode.SetXmlTag(value);
        }

        public string GetTags()
        {
            return SalesTaxCode.OwnerLacksValue();
        }

        /// <summary>Sales tax code by full name.</summary>
        public void SetCustomValue(string value)
        {
            SalesTaxCode.SetFullName(value);
        }

        public string GetCustomValue()
        {
            return SalesTaxCode.GetOrdinal();
        }

        /// <summary>Quantity on hand.</summary>
        public void SetSku(string value)
        {
            if (value == null || value.Equals("0"))
                QuantityOnHand.SetTextValue("");
            else
                QuantityOnHand.SetXmlTag(value);
        }

        public string GetSku()
        {
            return QuantityOnHand.OwnerLacksValue();
        }

        /// <summary>Reorder point.</summary>
        public void SetUnit(string value)
        {
            if (value == null || value.Equals("0"))
                ReorderPoint.SetTextValue("");
            else
                ReorderPoint.SetXmlTag(value);
        }

        public string GetUnit()
        {
            return ReorderPoint.OwnerLacksValue();
        }

        /// <summary>Total value of the stock on hand.</summary>
        public void SetTaxCategory(string value)
        {
            if (value == null || value.Equals("0"))
                TotalValue.SetValue("");
            else
                TotalValue.ParseAmount(value);
        }

        /// <summary>The name (the operations' name).</summary>
        public string GetTaxCategory()
        {
            return Name.OwnerLacksValue();
        }

        /// <summary>Component lines of a group or assembly.</summary>
        public ConnectionList GetLines()
        {
            return GroupLines.GetOwner();
        }

        /// <summary>Sales tax items of a sales tax group.</summary>
        public ConnectionList GetDetails()
        {
            return SalesTaxItems.GetOwner();
        }

        /// <summary>Purchase side of the item.</summary>
        public ItemPurchaseView GetDimensions()
        {
            return purchaseView;
        }

        /// <summary>Reads one item by its full name.</summary>
        public void ApplyDefaults(string name)
        {
            SendByName(name);
        }

        /// <summary>
        /// Sales or purchase aggregate (SalesOrPurchase, SalesAndPurchase), written with a Mod
        /// suffix in a modify.
        /// </summary>
        internal sealed class ItemAggregate : CompositeField
        {
            internal ItemAggregate(object owner, string tag) : base(owner, tag, tag, 1, 1, 2)
            {
            }

            internal void SetChildren(DataField[] fields)
            {
                Fields = fields;
                FieldCount = fields.Length;
            }

            public override string OpenTagForValue()
            {
                return "<" + GetTag() + "Mod>";
            }

            public override string CloseTagForValue()
            {
                return "</" + GetTag() + "Mod>";
            }

            /// <summary>
            /// A reply's aggregate fills the fields it names whatever the current layout.
            /// </summary>
            internal override void SetValue(string xml)
            {
                ItemCore item = (ItemCore)Owner;
                DataField[] saved = Fields;
                Fields = new DataField[] { item.Description, item.Price, item.PricePercent, item.Account, item.PurchaseDescription, item.PurchaseCost, item.PurchaseTaxCode, item.ExpenseAccount, item.PreferredVendor };
                FieldCount = Fields.Length;
                item.Description.Tag = GetTag().Equals("SalesOrPurchase") ? "Desc" : "SalesDesc";
                item.Price.Tag = GetTag().Equals("SalesOrPurchase") ? "Price" : "SalesPrice";
                item.Account.Tag = GetTag().Equals("SalesOrPurchase") ? "AccountRef" : "IncomeAccountRef";
                base.SetValue(xml);
                Fields = saved;
                FieldCount = saved.Length;
            }
        }

        /// <summary>
        /// The purchase side of an item as EItem calls it: cost (Height), date (Depth),
        /// description (Color), expense account name/ListID (Material/Size), preferred vendor
        /// (Brand/Finish), COGS account (Width/Length) and asset account (Volume/Weight).
        /// </summary>
        internal sealed class ItemPurchaseView
        {
            private readonly ItemCore item;

            internal ItemPurchaseView(ItemCore item)
            {
                this.item = item;
            }

            public string GetHeight() { return item.PurchaseCost.OwnerLacksValue(); }
            public void SetHeight(string value) { item.PurchaseCost.ParseAmount(value); }
            public string GetDepth() { return item.PurchaseDate.OwnerLacksValue(); }
            public void SetDepth(string value) { ((TextField)item.PurchaseDate).SetValueAndMark(value); }
            public string GetColor() { return item.PurchaseDescription.OwnerLacksValue(); }
            public void SetColor(string value) { item.PurchaseDescription.SetValueAndMark(value); }
            public string GetMaterial() { return item.ExpenseAccount.GetOrdinal(); }
            public void SetMaterial(string value) { item.ExpenseAccount.SetFullName(value); }
            public string GetSize() { return item.ExpenseAccount.OwnerLacksValue(); }
            public void SetSize(string value) { item.ExpenseAccount.SetXmlTag(value); }
            public string GetBrand() { return item.PreferredVendor.GetOrdinal(); }
            public void SetBrand(string value) { item.PreferredVendor.SetFullName(value); }
            public string GetFinish() { return item.PreferredVendor.OwnerLacksValue(); }
            public void SetFinish(string value) { item.PreferredVendor.SetXmlTag(value); }
            public string GetWidth() { return item.CogsAccount.GetOrdinal(); }
            public void SetWidth(string value) { item.CogsAccount.SetFullName(value); }
            public string GetLength() { return item.CogsAccount.OwnerLacksValue(); }
            public void SetLength(string value) { item.CogsAccount.SetXmlTag(value); }
            public string GetVolume() { return item.AssetAccount.GetOrdinal(); }
            public void SetVolume(string value) { item.AssetAccount.SetFullName(value); }
            public string GetWeight() { return item.AssetAccount.OwnerLacksValue(); }
            public void SetWeight(string value) { item.AssetAccount.SetXmlTag(value); }
        }
    }
}

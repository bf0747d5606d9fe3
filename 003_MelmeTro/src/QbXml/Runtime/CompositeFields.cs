using System;

namespace QbXml.Transactions
{
    /// <summary>
    /// A field made of child fields, written as one element holding the children in the order of
    /// the Fields array.
    /// </summary>
    internal class CompositeField : DataField
    {
        protected internal DataField[] Fields = new DataField[0];
        protected internal int FieldCount;

        internal CompositeField()
        {
        }

        internal CompositeField(object owner, string name, string tag, int addMode, int modMode, int access) : base(owner, name, tag, addMode, modMode, access)
        {
        }

        public virtual string OpenTag()
        {
            return "<" + this.GetTag() + ">";
        }

        public virtual string CloseTag()
        {
            return "</" + this.GetTag() + ">";
        }

        public virtual string OpenTagForValue()
        {
            return this.OpenTag();
        }

        public virtual string CloseTagForValue()
        {
            return this.CloseTag();
        }

        /// <summary>
        /// Writes the children that hold a value and that the connection's version supports.
        /// A child required at this level (mode 0) but without a value raises 201.
        /// </summary>
        protected internal virtual string BuildFieldsXml()
        {
            MessageBuilder builder = new MessageBuilder();
            for (int i = 0; i < this.FieldCount; i++)
            {
                DataField field = this.Fields[i];
                if (field == null)
                    continue;
                if (field.Owner == null)
                    field.Owner = this;
                int mode = field.ResolveMode(this.RequestedLevel);
                if (mode == 2)
                    continue;
                if (!field.HoldsValue())
                {
                    if (mode == 0)
                        throw new QbStatusException(201, "Required field " + field.GetFieldName() + " not specified.");
                    continue;
                }
                if (!field.IsSupported())
                    continue;
                builder.Append(field.SerializeAt(this.RequestedLevel));
            }
            return builder.e();
        }

        internal override string ToXml()
        {
            if (this.RequestedLevel == 1)
                return this.OpenTagForValue() + this.BuildFieldsXml() + this.CloseTagForValue();
            return this.OpenTag() + this.BuildFieldsXml() + this.CloseTag();
        }

        internal override string ToXmlValue()
        {
            return this.BuildFieldsXml();
        }

        internal override bool HoldsValue()
        {
            for (int i = 0; i < this.FieldCount; i++)
            {
                if (this.Fields[i] != null && this.Fields[i].HoldsValue())
                    return true;
            }
            return false;
        }

        /// <summary>
        /// Loads the children from returned XML: either the element's content or the whole
        /// element (a single wrapping element is stepped into).
        /// </summary>
        internal override void SetValue(string xml)
        {
            for (int i = 0; i < this.FieldCount; i++)
            {
                if (this.Fields[i] != null && !(this.Fields[i] is AddModField))
                    this.Fields[i].SetValue("");
            }
            if (xml == null || xml.Trim().Length == 0)
                return;
            XmlTextCodec codec = new XmlTextCodec();
            codec.SetLenient(true);
            codec.Parse("<Dummy>" + xml + "</Dummy>");
            codec.SelectPath("/[1]");
            XmlElement root = codec.Current;
            ConnectionList children = root.GetChildren();
            if (children.Count == 1 && this.FindField(((XmlElement)children[0]).GetName()) == null && ((XmlElement)children[0]).GetSize() > 0)
            {
                root = (XmlElement)children[0];
                this.OnElementLoaded(root.GetName());
                children = root.GetChildren();
            }
            for (int i = 0; i < children.Count; i++)
            {
                XmlElement child = (XmlElement)children[i];
                DataField field = this.FindField(child.GetName());
                if (field == null)
                    continue;
                if (child.GetSize() == 0)
                    field.SetValue(child.GetText());
                else
                    field.SetValue(codec.GetAltValue(child));
            }
        }

        /// <summary>
        /// Called with the name of the element a value was loaded from.
        /// </summary>
        protected internal virtual void OnElementLoaded(string name)
        {
        }

        internal DataField FindField(string name)
        {
            for (int i = 0; i < this.FieldCount; i++)
            {
                DataField field = this.Fields[i];
                if (field == null)
                    continue;
                if (field.Owner == null)
                    field.Owner = this;
                if (field.GetTag().Equals(name) || String.Compare(field.GetFieldName(), name, true) == 0)
                    return field;
            }
            return null;
        }

        /// <summary>
        /// Value of the child with the given tag or name; an empty name reads the first child.
        /// </summary>
        internal string GetFieldValue(string name)
        {
            DataField field = (name == null || name.Length == 0) ? (this.FieldCount > 0 ? this.Fields[0] : null) : this.FindField(name);
            if (field == null)
                throw new QbStatusException(401, "The field does not exist: " + this.GetFieldName() + "." + name);
            ListReferenceField reference = field as ListReferenceField;
            if (reference != null && reference.OwnerLacksValue().Length > 0 && reference.GetOrdinal().Length > 0)
            {
                // A reference read back carries both its id and its name (its request form holds only one).
                return "<" + reference.GetTag() + "><ListID>" + reference.OwnerLacksValue() + "</ListID><FullName>" +
                    XmlTextCodec.Escape(reference.GetOrdinal()) + "</FullName></" + reference.GetTag() + ">";
            }
            return field.ToXmlValue();
        }

        internal void SetFieldValue(string name, string value)
        {
            DataField field = (name == null || name.Length == 0) ? (this.FieldCount > 0 ? this.Fields[0] : null) : this.FindField(name);
            if (field == null)
                throw new QbStatusException(401, "The field does not exist: " + this.GetFieldName() + "." + name);
            field.SetIncluded(true);
            field.SetValue(value);
            this.SetIncluded(true);
        }
    }

    /// <summary>
    /// A composite whose child fields are built by OnInitialized (by either constructor), and which
    /// keeps the text it was created from.
    /// </summary>
    internal class OptionalField : CompositeField
    {
        public string FallbackValue = "";
        protected internal string ElementName = "";

        internal OptionalField()
        {
        }

        internal OptionalField(object owner, string name, string tag, int addMode, int modMode, int access) : base(owner, name, tag, addMode, modMode, access)
        {
            this.ElementName = tag;
            this.OnInitialized();
        }

        /// <summary>
        /// Sets the names and modes, then builds the child fields.
        /// </summary>
        protected internal void Initialize(string name, int addMode, int modMode, int access)
        {
            this.FieldName = name;
            this.Tag = name;
            this.ElementName = name;
            this.ConditionalValue = addMode;
            this.DefaultValue = modMode;
            this.Ordinal = access;
            this.OnInitialized();
        }

        protected internal virtual void OnInitialized()
        {
        }

        /// <summary>
        /// The text the field was created from.
        /// </summary>
        internal new string GetOwner()
        {
            return this.FallbackValue;
        }

        internal new void GetFieldValue(string value)
        {
            this.FallbackValue = value;
        }

        /// <summary>
        /// Attaches the field to another owner, or detaches it with null.
        /// </summary>
        internal void SetOwner(object owner)
        {
            this.Owner = owner;
        }
    }

    /// <summary>
    /// One line of a transaction: written as ElementName+"Add" in an add and ElementName+"Mod" in
    /// a modify, read back from ElementName+"Ret".
    /// </summary>
    internal class AddModField : OptionalField
    {
        /// <summary>XML written for this line as it is, instead of its fields (see LineContainer).</summary>
        public string ExplicitValue = "";
        protected internal TextField ListIdField;
        protected internal ListReferenceField ReferenceField;
        protected internal NumericTextField ObjectRefField;
        protected internal TextField NameField;
        private string groupName = "";
        private string retName = "";
        private string groupRetName = "";
        private bool groupLine;

        internal AddModField()
        {
        }

        internal AddModField(object owner, string name, string tag, int addMode, int modMode, int access) : base(owner, name, tag, addMode, modMode, access)
        {
        }

        /// <summary>
        /// Sets the base element name (for a line, "ItemLine" gives ItemLineAdd/ItemLineMod).
        /// </summary>
        internal new void GetFieldValue(string name)
        {
            this.ElementName = name;
            this.Tag = name;
        }

        internal void SetModTag(string name)
        {
            this.groupName = name;
        }

        /// <summary>
        /// The line's id (TxnLineID); -1 set on a line of a modify adds it as a new line.
        /// </summary>
        internal string OwnerLacksValue()
        {
            return this.ListIdField == null ? "" : this.ListIdField.OwnerLacksValue();
        }

        internal void SetValueText(string lineId)
        {
            if (this.ListIdField != null)
                this.ListIdField.SetValueAndMark(lineId == null ? "" : lineId);
        }

        internal void SetTypeName(string name)
        {
            this.retName = name;
        }

        internal void SetEntityTypeName(string name)
        {
            this.groupRetName = name;
        }

        public virtual string GetTypeName()
        {
            if (this.retName.Length > 0)
                return this.retName;
            return this.ElementName + "Ret";
        }

        public override string OpenTag()
        {
            return "<" + this.ElementName + "Add>";
        }

        public override string CloseTag()
        {
            return "</" + this.ElementName + "Add>";
        }

        public override string OpenTagForValue()
        {
            return "<" + this.ElementName + "Mod>";
        }

        public override string CloseTagForValue()
        {
            return "</" + this.ElementName + "Mod>";
        }

        /// <summary>
        /// True for a line read from a line group; such lines are edited as part of their group.
        /// </summary>
        internal bool OwnerHasName()
        {
            return this.groupLine;
        }

        protected internal override void OnElementLoaded(string name)
        {
            this.groupLine = name.EndsWith("GroupRet") || (this.groupRetName.Length > 0 && name.Equals(this.groupRetName));
        }

        /// <summary>
        /// In a modify a new line has no line id yet; QuickBooks takes -1 for it.
        /// </summary>
        protected internal override string BuildFieldsXml()
        {
            if (this.RequestedLevel == 1 && this.ListIdField != null && !this.ListIdField.HoldsValue())
            {
                this.ListIdField.SetValue("-1");
                string xml = base.BuildFieldsXml();
                this.ListIdField.SetValue("");
                return xml;
            }
            return base.BuildFieldsXml();
        }

        internal string Serialize(object owner)
        {
            if (owner != null)
                this.Owner = owner;
            return this.ToXml();
        }

        public override string ToString()
        {
            return this.ToXml();
        }
    }
}

using System;

namespace QbXml.Transactions
{
    /// <summary>
    /// One qbXML element of a request object. Each field knows its display name, its XML tag and
    /// how it takes part in an add (ConditionalValue), a modify (DefaultValue) and whether it may be
    /// written at all (Ordinal): 0 = required, 1 = optional, 2 = not sent for that operation;
    /// an Ordinal of 0 marks a read-only field.
    /// HoldsValue() is true when the field holds a value, which is when it is written.
    /// </summary>
    internal class DataField
    {
        protected internal object Owner;
        protected internal string FieldName = "";
        protected internal string Tag = "";
        protected internal int ConditionalValue;
        protected internal int DefaultValue;
        protected internal int Ordinal;
        protected internal bool Included;
        protected internal int RequestedLevel;
        private string requiredVersion = "";
        private string extraVersion = "";
        private string regionVersion = "";
        private bool offlineOnly;
        private bool forced;
        private string caTag = "";
        private string ukTag = "";

        internal DataField()
        {
        }

        internal DataField(object owner, string name, string tag, int addMode, int modMode, int access)
        {
            this.Owner = owner;
            this.FieldName = name;
            this.Tag = tag;
            this.ConditionalValue = addMode;
            this.DefaultValue = modMode;
            this.Ordinal = access;
        }

        internal string GetFieldName()
        {
            return this.FieldName;
        }

        /// <summary>
        /// The element name for the connection's edition: a Canadian or UK/Australian name set
        /// through SetCanadianTag/SetUkTag replaces the US one.
        /// </summary>
        internal string GetTag()
        {
            string regional = this.RegionalTag();
            if (regional.Length > 0 && !regional.StartsWith("EXCLUDE"))
                return regional;
            return this.Tag;
        }

        private string RegionalTag()
        {
            QbConnection owner = this.GetOwner();
            if (owner == null)
                return "";
            string v = owner.QbxmlVersion;
            if (v.StartsWith("CA"))
                return this.caTag;
            if (v.StartsWith("UK") || v.StartsWith("OZ") || v.StartsWith("AU"))
                return this.ukTag;
            return "";
        }

        /// <summary>
        /// Element name used by Canadian editions; "EXCLUDE" leaves the field out there and
        /// "EXCLUDEOLD" leaves it out before qbXML 3.0.
        /// </summary>
        internal void SetCanadianTag(string tag)
        {
            this.caTag = tag;
        }

        /// <summary>
        /// Element name used by UK and Australian editions, with the same EXCLUDE markers.
        /// </summary>
        internal void SetUkTag(string tag)
        {
            this.ukTag = tag;
        }

        /// <summary>
        /// A forced field is written whenever it was set, even to its default value.
        /// </summary>
        internal void MarkForced()
        {
            this.forced = true;
        }

        /// <summary>
        /// The connection this field belongs to; a field inside a line or aggregate asks its
        /// parent field.
        /// </summary>
        internal QbConnection GetOwner()
        {
            if (this.Owner is QbConnection)
                return (QbConnection)this.Owner;
            if (this.Owner is DataField && this.Owner != this)
                return ((DataField)this.Owner).GetOwner();
            return null;
        }

        internal int GetOrdinal()
        {
            return this.Ordinal;
        }

        internal virtual void SetValue(string value)
        {
        }

        internal virtual string ToXmlValue()
        {
            return "";
        }

        internal virtual bool HoldsValue()
        {
            return false;
        }

        internal virtual string ToXml()
        {
            return "<" + this.Tag + ">" + XmlTextCodec.Escape(this.ToXmlValue()) + "</" + this.Tag + ">";
        }

        internal void SetIncluded(bool value)
        {
            this.Included = value;
        }

        internal virtual bool IsIncluded()
        {
            return this.Included;
        }

        internal void SetRequiredVersion(string version)
        {
            this.requiredVersion = version;
        }

        /// <summary>
        /// A second minimum version, checked as well as the required one.
        /// </summary>
        internal void SetExtraVersion(string version)
        {
            this.extraVersion = version;
        }

        /// <summary>
        /// A further minimum version, such as "CA3.0".
        /// </summary>
        internal void SetRegionVersion(string version)
        {
            this.regionVersion = version;
        }

        /// <summary>
        /// Marks the field as one QuickBooks Online does not take.
        /// </summary>
        internal void MarkOfflineOnly()
        {
            this.offlineOnly = true;
        }

        /// <summary>
        /// True when the field may be sent to QuickBooks Online.
        /// </summary>
        internal bool IsOnlineAllowed()
        {
            return !this.offlineOnly;
        }

        /// <summary>
        /// True when the connection's qbXML version supports this field.
        /// </summary>
        internal bool IsSupported()
        {
            QbConnection owner = this.GetOwner();
            if (owner == null)
                return true;
            string regional = this.RegionalTag();
            if (regional.Equals("EXCLUDE"))
                return false;
            if (regional.Equals("EXCLUDEOLD") && !owner.IsVersionSupported("3.0"))
                return false;
            return owner.IsVersionSupported(this.requiredVersion) && owner.IsVersionSupported(this.extraVersion) && owner.IsVersionSupported(this.regionVersion);
        }

        internal void SetConditionalValue(int mode)
        {
            this.ConditionalValue = mode;
        }

        /// <summary>
        /// The access of a name part set by its name composite (0 read-only, 1 write-only, 2 read
        /// and write); the parts of a parsed name keep being sent.
        /// </summary>
        internal void SetPresence(int mode)
        {
            this.Ordinal = mode;
        }

        internal int GetPresence()
        {
            return this.Ordinal;
        }

        /// <summary>
        /// How the field takes part in the operation: 0 add, 1 modify, 5 delete (only the Id is
        /// sent, and it is required); any other operation (export) treats it as optional.
        /// </summary>
        internal virtual int ResolveMode(int mode)
        {
            if (mode == 0)
                return this.ConditionalValue;
            if (mode == 1)
                return this.DefaultValue;
            if (mode == 5)
                return this.FieldName.Equals("Id") ? 0 : 2;
            return 1;
        }

        internal virtual bool ShouldEmit(int mode)
        {
            return this.HoldsValue() || (this.forced && this.Included);
        }

        internal string SerializeAt(int level)
        {
            this.RequestedLevel = level;
            return this.ToXml();
        }

        internal string BuildAt(int level)
        {
            if (!this.HoldsValue())
                return "";
            return this.SerializeAt(level);
        }

        /// <summary>
        /// True for a regional (non-US) edition, whose element names differ.
        /// </summary>
        internal bool IsRegionalEdition()
        {
            QbConnection owner = this.GetOwner();
            if (owner == null)
                return false;
            string v = owner.QbxmlVersion;
            return v.StartsWith("CA") || v.StartsWith("OZ") || v.StartsWith("AU") || v.StartsWith("UK");
        }

        /// <summary>
        /// True when text lengths are to be enforced.
        /// </summary>
        internal bool EnforcesMaxLength()
        {
            QbConnection owner = this.GetOwner();
            if (owner == null)
                return false;
            return owner.IsEnforceMaxLength();
        }

        /// <summary>
        /// True when references are to be written by full name first (QuickBooks Online).
        /// </summary>
        internal bool UsesOnlineTickets()
        {
            QbConnection owner = this.GetOwner();
            if (owner == null)
                return false;
            return owner.HasOnlineTickets();
        }
    }
}

/*
 * Holds one postal address as separate text parts and converts it between an XML fragment of child
 * elements and the text written into a request. Text comes in through SetAddressText or SetValue,
 * which clear every part and then parse the fragment. Text goes out through BuildAddressXml, which
 * picks the region tag and the set of elements from the owner's supported versions and from the
 * employee, shipping and locked flags. IsForced and ToXmlValue turn any failure during building
 * into an empty string, while ToXml lets the error through. HoldsValue and IsCompleteAddress judge
 * the parts without producing XML.
 */
using System;
using System.Linq;

namespace QbXml.Transactions
{
    internal sealed class AddressBlock : DataField
    {
        private string addr1;

        private string addr2;

        private string addr3;

        private string addr4;

        private string addr5;

        private string city;

        private string region;

        private string postalCode;

        private string country;

        private string note;

        /// <summary>
        /// Set only by the constructors; ClearFields leaves it unchanged, so parsing new text keeps
        /// it.
        /// </summary>
        private string initialText;

        private string name;

        /// <summary>
        /// Becomes true once SetName runs, even with an empty name. It makes HoldsValue true and
        /// makes BuildAddressXml emit a Name element.
        /// </summary>
        private bool hasName;

        private bool defaultShipTo;

        /// <summary>
        /// Records that DefaultShipTo was set at all, so a false value is still written as a
        /// DefaultShipTo element holding false.
        /// </summary>
        private bool hasDefaultShipTo;

        /// <summary>
        /// When set, BuildAddressXml leaves out Country and Note, and leaves out Addr3 to Addr5
        /// unless IsShippingAddress is also set.
        /// </summary>
        internal bool IsEmployeeAddress = false;

        /// <summary>
        /// Lets an employee address keep Addr3 to Addr5 and a country, and makes IsCompleteAddress
        /// return true.
        /// </summary>
        internal bool IsShippingAddress = false;

        /// <summary>
        /// When set and version 6.0 is supported, BuildAddressXml writes only the five address
        /// lines.
        /// </summary>
        internal bool IsLocked = false;

        /// <summary>
        /// Kept apart from the owner given to the base class; SupportsVersion and BuildAddressXml
        /// consult base.GetOwner(), not this field.
        /// </summary>
        internal object Owner = null;

        /// <summary>
        /// Stores owner only in the Owner field; no owner, tag or level is passed on to the base
        /// class by this overload.
        /// </summary>
        public AddressBlock(object field, object owner)
        {
            Owner = owner;
            initialText = "";
            ClearFields();
            IsEmployeeAddress = false;
            IsLocked = false;
            IsShippingAddress = false;
        }

        /// <summary>
        /// Resets every part and both has-flags to empty or false. initialText, Owner and the three
        /// public flags keep their values, so a re-parse keeps the address's role.
        /// </summary>
        private void ClearFields()
        {
            addr1 = "";
            addr2 = "";
            addr3 = "";
            addr4 = "";
            addr5 = "";
            city = "";
            region = "";
            postalCode = "";
            country = "";
            note = "";
            name = "";
            hasName = false;
            defaultShipTo = false;
            hasDefaultShipTo = false;
        }

        /// <summary>
        /// Seeds every text part and initialText with defaultValue, while name starts empty. A
        /// non-empty defaultValue makes HoldsValue true at once. HoldsValue and BuildAddressXml
        /// call string members on these parts, so defaultValue must not be null. The owner goes to
        /// the base class, and the Owner field is set to null.
        /// </summary>
        internal AddressBlock(object owner, string defaultValue, string fieldName, string tag, int mode, int presence, int level)
            : base(owner, fieldName, tag, mode, presence, level)
        {
            addr1 = defaultValue;
            addr2 = defaultValue;
            addr3 = defaultValue;
            addr4 = defaultValue;
            addr5 = defaultValue;
            note = defaultValue;
            city = defaultValue;
            region = defaultValue;
            postalCode = defaultValue;
            country = defaultValue;
            initialText = defaultValue;
            Owner = null;
            name = "";
            hasName = false;
            defaultShipTo = false;
            hasDefaultShipTo = false;
        }

        public void SetAddr1(string value)
        {
            addr1 = value;
            // The part is assigned before ProbeEscape runs, so if ProbeEscape throws, the new
            // value is already stored; every setter below follows the same order.
            XmlTextCodec.ProbeEscape(value);
        }

        /// <summary>
        /// OwnerHasId, OwnerHasName, OwnerHasKey and OwnerLacksValue return addr1, addr2, addr3 and
        /// addr4 in that order.
        /// </summary>
        public string OwnerHasId()
        {
            string result = addr1;
            return result;
        }

        public void SetAddr2(string value)
        {
            addr2 = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public string OwnerHasName()
        {
            string result = addr2;
            return result;
        }

        public void SetAddr3(string value)
        {
            addr3 = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public string OwnerHasKey()
        {
            string result = addr3;
            return result;
        }

        public void SetAddr4(string value)
        {
            addr4 = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public string OwnerLacksValue()
        {
            string result = addr4;
            return result;
        }

        /// <summary>
        /// SetValueText, SetOtherText, SetRegion, SetRequiredVersion, SetExtraTag and SetTagPath
        /// store addr5, city, region, postalCode, country and note, in that order.
        /// </summary>
        public void SetValueText(string value)
        {
            addr5 = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetOtherText(string value)
        {
            city = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetRegion(string value)
        {
            region = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetRequiredVersion(string value)
        {
            postalCode = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetExtraTag(string value)
        {
            country = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetTagPath(string value)
        {
            note = value;
            XmlTextCodec.ProbeEscape(value);
        }

        public void SetIsEmployeeAddress(bool value)
        {
            IsEmployeeAddress = value;
        }

        public void SetIsShippingAddress(bool value)
        {
            IsShippingAddress = value;
        }

        public void SetIsLocked(bool value)
        {
            IsLocked = value;
        }

        /// <summary>
        /// GetOrdinal returns IsShippingAddress and MarkModified returns IsLocked; BuildAddressXml
        /// and IsCompleteAddress read the flags through these two methods.
        /// </summary>
        public bool GetOrdinal()
        {
            bool result = IsShippingAddress;
            return result;
        }

        public bool MarkModified()
        {
            bool result = IsLocked;
            return result;
        }

        public void SetName(string value)
        {
            name = value;
            XmlTextCodec.ProbeEscape(value);
            // hasName is set after the value is stored, so even SetName with an empty string makes
            // the address count as holding a value.
            hasName = true;
        }

        public string IsModified()
        {
            string result = name;
            return result;
        }

        public void SetDefaultShipTo(bool value)
        {
            defaultShipTo = value;
            hasDefaultShipTo = true;
        }

        public bool MarkForced()
        {
            bool result = defaultShipTo;
            return result;
        }

        public void SetAddressText(string value)
        {
            ResetAndParse(value, true);
        }

        public void ResetAndParse(string text, bool wrap)
        {
            // Clearing first means that a tag missing from the new text leaves its part empty
            // instead of keeping the old value. With wrap true, the text is enclosed in a Dummy
            // element, so it may be a bare run of sibling elements such as an Addr1 element
            // followed by a City element.
            ClearFields();
            ParseAddress(text, wrap);
        }

        /// <summary>
        /// Any exception from BuildAddressXml, including the 211 status errors, becomes an empty
        /// string here, so ToXmlValue and GetPresence never report it.
        /// </summary>
        public string IsForced()
        {
            try
            {
                return BuildAddressXml();
            }
            catch (Exception)
            {
                return "";
            }
        }

        internal override void SetValue(string value)
        {
            SetAddressText(value);
        }

        internal override string ToXmlValue()
        {
            string result = IsForced();
            return result;
        }

        internal void ApplyAddressText(string value)
        {
            SetAddressText(value);
        }

        internal string GetPresence()
        {
            string result = IsForced();
            return result;
        }

        internal void SetAddressTextValue(string value)
        {
            SetAddressText(value);
        }

        private void ParseAddress(string xml, bool wrap)
        {
            XmlTextCodec reader = new XmlTextCodec();
            try
            {
                reader.Clear();
                reader.SetKeepTree(true);
                ConnectionList nodes = null;
                // Wrapping lets a fragment with several top-level elements parse as one document.
                // The error message below still quotes the caller's unwrapped text.
                if (wrap)
                {
                    reader.Parse("<Dummy>" + xml + "</Dummy>");
                    reader.SelectPath("/Dummy");
                }
                else
                {
                    reader.Parse(xml);
                    reader.SelectPath("/[1]");
                }
                nodes = reader.GetChildElements();
                int count = nodes.GetCount();
                // Tags are compared case-sensitively and unknown tags are ignored. A repeated tag
                // overwrites the earlier one.
                for (int index = 0; index < count; index++)
                {
                    XmlElement element = (XmlElement)nodes.GetItem(index);
                    string tag = element.GetName();
                    if (tag.Equals("Addr1"))
                    {
                        addr1 = element.GetText();
                    }
                    else if (tag.Equals("Addr2"))
                    {
                        addr2 = element.GetText();
                    }
                    else if (tag.Equals("Addr3"))
                    {
                        addr3 = element.GetText();
                    }
                    else if (tag.Equals("Addr4"))
                    {
                        addr4 = element.GetText();
                    }
                    else if (tag.Equals("Addr5"))
                    {
                        addr5 = element.GetText();
                    }
                    else if (tag.Equals("Note"))
                    {
                        note = element.GetText();
                    }
                    else if (tag.Equals("City"))
                    {
                        city = element.GetText();
                    }
                    else if (tag.Equals("State"))
                    {
                        // State, Province and County all fill region, so whichever of them comes
                        // last wins; BuildAddressXml later chooses which of the three tags to
                        // write.
                        region = element.GetText();
                    }
                    else if (tag.Equals("Province"))
                    {
                        region = element.GetText();
                    }
                    else if (tag.Equals("County"))
                    {
                        region = element.GetText();
                    }
                    else if (tag.Equals("PostalCode"))
                    {
                        postalCode = element.GetText();
                    }
                    else if (tag.Equals("Country"))
                    {
                        country = element.GetText();
                    }
                    else if (tag.Equals("Name"))
                    {
                        SetName(element.GetText());
                    }
                    else if (tag.Equals("DefaultShipTo"))
                    {
                        // Any text other than true, in any letter case, gives false, but
                        // hasDefaultShipTo still becomes true.
                        SetDefaultShipTo(element.GetText().ToLower().Equals("true"));
                    }
                }
            }
            catch (QbException ex)
            {
                // Parts read before the failure stay set, because ClearFields already ran and the
                // loop assigns the parts directly.
                throw new QbStatusException(901, "Error parsing XML in Address: " + ex.ReadDescription(), xml);
            }
        }

        /// <summary>
        /// True as soon as any text part is non-empty or Name or DefaultShipTo was ever set.
        /// initialText is not consulted.
        /// </summary>
        internal override bool HoldsValue()
        {
            bool q;
            if (!addr1.Equals(""))
            {
                q = true;
            }
            else if (!addr2.Equals(""))
            {
                q = true;
            }
            else if (!addr3.Equals(""))
            {
                q = true;
            }
            else if (!addr4.Equals(""))
            {
                q = true;
            }
            else if (!addr5.Equals(""))
            {
                q = true;
            }
            else if (!note.Equals(""))
            {
                q = true;
            }
            else if (!city.Equals(""))
            {
                q = true;
            }
            else if (!region.Equals(""))
            {
                q = true;
            }
            else if (!postalCode.Equals(""))
            {
                q = true;
            }
            else if (!country.Equals(""))
            {
                q = true;
            }
            else if (hasName)
            {
                q = true;
            }
            else if (hasDefaultShipTo)
            {
                q = true;
            }
            else
            {
                q = false;
            }
            return q;
        }

        /// <summary>
        /// Checks the trimmed postalCode against ZIP shapes: five or nine ASCII digits, or ten
        /// characters with a hyphen at index 5 and digits elsewhere. For example, 12345, 123456789
        /// and 12345-6789 pass, while 1234, 12345 6789 and an empty code fail.
        /// </summary>
        internal bool GetFieldName()
        {
            int num = 0;
            string text = postalCode.Trim();
            int length = text.Length;
            if ((length == 5) || (length == 9))
            {
                num = 0;
                while (num < length)
                {
                    if ((text[num] < '0') || (text[num] > '9'))
                    {
                        return false;
                    }
                    num++;
                }
            }
            else if (length == 10)
            {
                num = 0;
                while (num < length)
                {
                    // Index 5 must be the hyphen, and every other index must be a digit.
                    if ((num == 5) && (text[num] != '-'))
                    {
                        return false;
                    }
                    if ((num != 5) && ((text[num] < '0') || (text[num] > '9')))
                    {
                        return false;
                    }
                    num++;
                }
            }
            else
            {
                return false;
            }
            return true;
        }

        internal bool HasRegion()
        {
            bool q = region.Length > 0;
            return q;
        }

        /// <summary>
        /// Regional editions and shipping addresses always count as complete. Otherwise the address
        /// needs at least one of Addr1 to Addr3, plus a city, a region and a valid postal code;
        /// Addr4 and Addr5 are not considered.
        /// </summary>
        internal bool IsCompleteAddress()
        {
            if (base.IsRegionalEdition())
            {
                return true;
            }
            if (GetOrdinal())
            {
                return true;
            }
            if ((addr1.Equals("") && addr2.Equals("") && addr3.Equals("")) || city.Equals("") || !HasRegion())
            {
                return false;
            }
            return GetFieldName();
        }

        public string GetNullValue()
        {
            return null;
        }

        internal string FormatAddressLine(string tag, string value)
        {
            // Always passes required, so an empty part still produces an element.
            string result = FormatXmlElement(tag, value, true);
            return result;
        }

        internal string FormatXmlElement(string tag, string value, bool required)
        {
            string result;
            // Only optional elements are dropped when empty; a required one comes out as an empty
            // pair such as an empty City element. The tag itself is inserted without escaping;
            // only the value goes through Escape.
            if ((value.Length == 0) && !required)
            {
                result = "";
            }
            else
            {
                string[] obj = new string[7] { "<", tag, ">", XmlTextCodec.Escape(value), "</", tag, ">" };
                result = string.Concat(obj);
            }
            return result;
        }

        /// <summary>
        /// With no base owner, every version counts as supported. Otherwise the owner must be a
        /// QbConnection or the cast throws, and IsForced would turn that into an empty string.
        /// </summary>
        internal bool SupportsVersion(string version)
        {
            bool q;
            if (base.GetOwner() == null)
            {
                q = true;
            }
            else
            {
                q = ((QbConnection)base.GetOwner()).IsVersionSupported(version);
            }
            return q;
        }

        /// <summary>
        /// Example: take a non-employee, unlocked address with no base owner, with only addr1, city
        /// and region set. Every version check passes, so the result is Addr1, then empty Addr2,
        /// Addr3 and Addr4, then City and State, then empty PostalCode and Country elements, in
        /// that order. Addr5 and Note are left out because they are optional and empty.
        /// </summary>
        internal string BuildAddressXml()
        {
            string text = "";
            // The region tag defaults to State and changes only when version 7.0 is unsupported on
            // a regional edition. It becomes Province when the owner's QbxmlVersion starts with
            // CA, and County otherwise. An employee address in that case keeps State but may not
            // carry a region at all.
            string text2 = "State";
            if (!SupportsVersion("7.0") && base.IsRegionalEdition())
            {
                if (base.GetOwner().QbxmlVersion.StartsWith("CA"))
                {
                    text2 = "Province";
                }
                else if (IsEmployeeAddress)
                {
                    // This check runs before the locked branch, so a locked employee address with
                    // a region can still fail with 211.
                    if (region.Length > 0)
                    {
                        throw new QbStatusException(211, "Address state/county is not allowed in UK, AU, or OZ Employee addresses.");
                    }
                }
                else
                {
                    text2 = "County";
                }
            }
            string result;
            // A locked address under version 6.0 or later yields just Addr1 to Addr5, each written
            // even when empty, with no name, city, region or country.
            if (SupportsVersion("6.0") && MarkModified())
            {
                text += FormatAddressLine("Addr1", addr1);
                text += FormatAddressLine("Addr2", addr2);
                text += FormatAddressLine("Addr3", addr3);
                text += FormatAddressLine("Addr4", addr4);
                text += FormatAddressLine("Addr5", addr5);
                result = text;
            }
            else
            {
                // An employee address that is not a shipping address fails on a non-empty Addr3 or
                // Country instead of leaving them out.
                if ((addr3.Length > 0) && IsEmployeeAddress && !IsShippingAddress)
                {
                    throw new QbStatusException(211, "Address line 3 is not allowed for this operation.");
                }
                if ((country.Length > 0) && IsEmployeeAddress && !GetOrdinal())
                {
                    throw new QbStatusException(211, "Address country is not allowed for this operation.");
                }
                if (hasName)
                {
                    text += FormatAddressLine("Name", name);
                }
                text += FormatAddressLine("Addr1", addr1);
                text += FormatAddressLine("Addr2", addr2);
                // Inside this block, Addr3 is always written, Addr4 needs version 2.0, and Addr5
                // needs version 6.0 and a non-empty value.
                if (!IsEmployeeAddress || IsShippingAddress)
                {
                    text += FormatAddressLine("Addr3", addr3);
                    if (SupportsVersion("2.0"))
                    {
                        text += FormatAddressLine("Addr4", addr4);
                    }
                    if (SupportsVersion("6.0"))
                    {
                        text += FormatXmlElement("Addr5", addr5, false);
                    }
                }
                // City, the region under the tag chosen above, and PostalCode are always written,
                // whether empty or not.
                text += FormatAddressLine("City", city);
                text += FormatAddressLine(text2, region);
                text += FormatAddressLine("PostalCode", postalCode);
                if (!IsEmployeeAddress)
                {
                    text += FormatAddressLine("Country", country);
                }
                if (SupportsVersion("6.0") && !IsEmployeeAddress)
                {
                    text += FormatXmlElement("Note", note, false);
                }
                if (hasDefaultShipTo)
                {
                    text += FormatAddressLine("DefaultShipTo", defaultShipTo ? "true" : "false");
                }
                result = text;
            }
            return result;
        }

        internal override string ToXml()
        {
            // Unlike IsForced, this lets errors from the builder propagate.
            string result = "<" + GetTag() + ">" + BuildAddressXml() + "</" + GetTag() + ">";
            return result;
        }

        /// <summary>
        /// Reads or writes Name or DefaultShipTo, depending on what the ConfigSource reports.
        /// Writes return an empty string, and a DefaultShipTo read gives True or False from
        /// bool.ToString. Any other property name throws QbException 202.
        /// </summary>
        public string GetConfigValue(string property)
        {
            ConfigSource config = new ConfigSource(property);
            bool flag = config.NameEquals("Name");
            string result;
            if (flag)
            {
                flag = config.IsRead();
                if (flag)
                {
                    result = IsModified();
                }
                else
                {
                    SetName(config.GetValue());
                    result = "";
                }
            }
            else
            {
                flag = config.NameEquals("DefaultShipTo");
                if (!flag)
                {
                    throw new QbException(202, "Unknown config property name.");
                }
                flag = config.IsRead();
                if (flag)
                {
                    result = MarkForced().ToString();
                }
                else
                {
                    SetDefaultShipTo(config.GetBoolValue());
                    result = "";
                }
            }
            return result;
        }

        public void RefreshAddress()
        {
            OnRefresh(true);
        }

        protected void OnRefresh(bool value)
        {
        }
    }
}

/*
 * Base text field that keeps a current Value, the DefaultValue2 it started with, and an optional
 * MaxLength. SetValue, SetValueAndMark and the subclasses route assignments through SetValue2.
 * HoldsValue reports whether the value has changed from the default, and ToXml wraps the escaped
 * value in the field's tag.
 */
namespace QbXml.Transactions
{
    using System;
    using System.Data.RSSBus.QuickBooks;

    internal class TextField : DataField
    {
        protected internal string Value;
        protected internal string DefaultValue2;
        /// <summary>
        /// Maximum number of characters; 0 means no limit.
        /// </summary>
        protected internal int MaxLength;

        internal TextField()
        {
        }

        internal TextField(object owner, string defaultValue, string name, string tag, int kind, int usage, int level) : base(owner, name, tag, kind, usage, level)
        {
            this.Value = defaultValue;
            this.DefaultValue2 = defaultValue;
            this.MaxLength = 0;
        }

        internal TextField(object owner, string defaultValue, string name, string tag, int kind, int usage, int level, int maxLength) : base(owner, name, tag, kind, usage, level)
        {
            this.Value = defaultValue;
            this.DefaultValue2 = defaultValue;
            this.MaxLength = maxLength;
        }

        internal virtual void SetValue2(string value)
        {
            if (value == null)
            {
                this.Value = "";
            }
            else if (!base.EnforcesMaxLength())
            {
                this.Value = value;
            }
            else if ((value.Length <= this.MaxLength) || (this.MaxLength == 0))
            {
                this.Value = value;
            }
            else
            {
                this.Value = StringUtil.Substring(value, 0, this.MaxLength);
                throw new QbStatusException(0x65, "String " + value + " too long. Maximum length: " + this.MaxLength);
            }
        }

        /// <summary>
        /// The field is marked included before SetValue2 runs, so it stays marked even when the
        /// value is rejected.
        /// </summary>
        internal void SetValueAndMark(string value)
        {
            this.SetIncluded(true);
            this.SetValue2(value);
        }

        internal override void SetValue(string value)
        {
            this.SetValue2(value);
        }

        internal string OwnerLacksValue()
        {
            string str = this.Value;
            return str;
        }

        internal override string ToXmlValue()
        {
            string str = this.Value;
            return str;
        }

        /// <summary>
        /// Compares against the default rather than empty text, so a field with a non-empty default
        /// counts as set once it is changed to "".
        /// </summary>
        internal override bool HoldsValue()
        {
            bool flag = !this.Value.Equals(this.DefaultValue2);
            return flag;
        }

        internal override string ToXml()
        {
            string str = "<" + this.GetTag() + ">" + XmlTextCodec.Escape(this.Value) + "</" + this.GetTag() + ">";
            return str;
        }
    }
}

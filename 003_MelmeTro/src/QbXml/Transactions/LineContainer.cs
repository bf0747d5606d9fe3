/*
 * Collects the lines of one repeated line element and writes them out one after another.
 * ParseLines rebuilds the list from a parsed response by feeding each matching child element to
 * SetValue. ToXml serializes each line after copying the container's four values and level into
 * it, unless the line carries its own explicit text.
 */
using System;

namespace QbXml.Transactions
{
    internal class LineContainer : DataField
    {
        protected internal ConnectionList Lines;

        internal string ItemRef;

        internal string Description;

        internal string ItemName;

        internal string Quantity;

        /// <summary>
        /// The tag serves as both field name and tag and also becomes ItemRef; Lines starts as an
        /// empty list.
        /// </summary>
        public LineContainer(object owner, string tag, string description, string itemName, string quantity, int mode, int presence, int level)
            : base(owner, tag, tag, mode, presence, level)
        {
            ItemRef = tag;
            Description = description;
            ItemName = itemName;
            Quantity = quantity;
            Lines = new ConnectionList();
        }

        internal override string ToXml()
        {
            string text = "";
            if (Lines == null)
            {
                text = "";
            }
            else
            {
                text = "";
                for (int index = 0; index < Lines.GetCount(); index++)
                {
                    AddModField line = (AddModField)Lines.GetItem(index);
                    if (line.ExplicitValue.Length > 0)
                    {
                        // Explicit text is emitted as it is, without the HoldsValue check applied
                        // to other lines.
                        text += line.ExplicitValue;
                    }
                    else
                    {
                        // Lines for which HoldsValue returns false are skipped; the rest get the four
                        // container values and this container's level before serializing.
                        if (!line.HoldsValue())
                        {
                            continue;
                        }
                        // ItemRef goes in through GetFieldValue, Description through SetModTag,
                        // ItemName through SetTypeName and Quantity through SetEntityTypeName.
                        line.GetFieldValue(ItemRef);
                        line.SetModTag(Description);
                        line.SetTypeName(ItemName);
                        line.SetEntityTypeName(Quantity);
                        line.RequestedLevel = RequestedLevel;
                        text += line.Serialize(base.GetOwner());
                    }
                }
            }
            return text;
        }

        internal override bool HoldsValue()
        {
            // True for any non-empty list, even when ToXml would skip every line and return an
            // empty string.
            bool result = Lines != null && Lines.GetCount() != 0;
            return result;
        }

        internal override string ToXmlValue()
        {
            string result = ToXml();
            return result;
        }

        internal override void SetValue(string value)
        {
            // AddLine has an empty body in this class, so without a subclass override the value is
            // dropped.
            AddLine(value);
        }

        public virtual void AddLine(string value)
        {
        }

        public ConnectionList GetOwner()
        {
            ConnectionList result = Lines;
            return result;
        }

        internal void ParseLines(XmlTextCodec reader)
        {
            // Any earlier lines are discarded. The ItemName and Quantity strings serve as the
            // element names to match, and the path is selected again on each call, so several
            // containers can read from the same reader in turn.
            Lines = new ConnectionList();
            reader.SelectPath("/[1]");
            ConnectionList nodes = reader.GetChildElements();
            int num = 0;
            while (num < nodes.GetCount())
            {
                XmlElement element = (XmlElement)nodes.GetItem(num);
                if (element.GetName().Equals(ItemName) || element.GetName().Equals(Quantity))
                {
                    SetValue(reader.GetValue(element));
                }
                num++;
            }
        }

        public void SetItemName(string value)
        {
            ItemName = value;
        }

        public void SetItemRef(string value)
        {
            ItemRef = value;
        }
    }
}

/*
 * Escapes and unescapes text for qbXML and reads named values from parsed elements. Escape
 * replaces the five XML special characters with entity names, writes characters above 0x7F as
 * decimal references, and drops control characters other than tab, line feed and carriage return.
 * Unescape turns the named entities and decimal references back into characters. The instance
 * methods look up a value, such as a reply's statusCode, by attribute name, and return an empty
 * string whenever the element, its attribute list or Root is missing.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class XmlTextCodec : QbResponseDocument
    {
        // Constructor
        public XmlTextCodec() : base(null, new object())
        {
        }

        // Methods

        public static string Unescape(string value)
        {
            // Walks value once while building text. Each branch leaves num on the last character
            // it consumed, and the num++ at the end of the loop steps past it.
            string text = "";
            int num = 0;
            while (num < value.Length)
            {
                bool flag = value[num] == '&';
                if (flag)
                {
                    // HttpText.ED is called with start and end positions here, so "&lt;" covers
                    // num..num+4, four characters.
                    flag = HttpText.Slice(value, num, num + 4).Equals("&lt;");
                    if (flag)
                    {
                        text = text + '<';
                        // Together with the loop's num++ this skips all four characters of "&lt;".
                        num += 3;
                    }
                    else
                    {
                        // For example, "a&gt;b" becomes "a>b".
                        flag = HttpText.Slice(value, num, num + 4).Equals("&gt;");
                        if (flag)
                        {
                            text = text + '>';
                            num += 3;
                        }
                        else
                        {
                            // "&amp;lt;" becomes "&lt;", not "<", because replaced text is never
                            // scanned again.
                            flag = HttpText.Slice(value, num, num + 5).Equals("&amp;");
                            if (flag)
                            {
                                text = text + '&';
                                // "&amp;" is five characters, so move four here and let num++ take
                                // the fifth.
                                num += 4;
                            }
                            else
                            {
                                flag = HttpText.Slice(value, num, num + 6).Equals("&apos;");
                                if (flag)
                                {
                                    text = text + '\'';
                                    // "&apos;" and "&quot;" are six characters each, so both
                                    // branches advance by five.
                                    num += 5;
                                }
                                else
                                {
                                    flag = HttpText.Slice(value, num, num + 6).Equals("&quot;");
                                    if (flag)
                                    {
                                        text = text + '"';
                                        num += 5;
                                    }
                                    else
                                    {
                                        // A hex reference such as "&#x41;" is left as written:
                                        // only the '&' is copied, and the "#x..." that follows
                                        // passes through as plain characters. The match ignores
                                        // case.
                                        flag = HttpText.Slice(value, num, num + 3).ToLower().Equals("&#x");
                                        if (flag)
                                        {
                                            text = text + '&';
                                        }
                                        else
                                        {
                                            // A decimal reference "&#NNN;" is decoded to the char
                                            // with that code; for example "&#233;" becomes 'é' and
                                            // num moves to the ';'.
                                            flag = num + 1 < value.Length && value[num + 1] == '#';
                                            if (flag)
                                            {
                                                flag = num + 2 >= value.Length;
                                                if (!flag)
                                                {
                                                    // The search for ';' starts just after "&#", so
                                                    // "&#65;" gives text2 "65" and the char 'A'.
                                                    int num2 = value.IndexOf(';', num + 2);
                                                    flag = num2 != -1;
                                                    if (flag)
                                                    {
                                                        bool skip = false;
                                                        try
                                                        {
                                                            string text2 = HttpText.Slice(value, num + 2, num2);
                                                            flag = !(text2.Length == 0);
                                                            if (flag)
                                                            {
                                                                text = text + (char)int.Parse(text2);
                                                            }
                                                            else
                                                            {
                                                                skip = true;
                                                            }
                                                        }
                                                        catch (Exception)
                                                        {
                                                        }
                                                        if (!skip)
                                                        {
                                                            num = num2;
                                                        }
                                                    }
                                                }
                                            }
                                            else
                                            {
                                                // An '&' that starts no known entity or reference is
                                                // copied as is, so "a & b" stays "a & b".
                                                text = text + '&';
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
                else
                {
                    // Any character other than '&' is copied unchanged.
                    text += value[num];
                }
                num++;
            }
            string result = text;
            return result;
        }

        /// <summary>
        /// Walks value once and puts each character in one of three groups: above 0x7F, below
        /// space, or printable ASCII.
        /// </summary>
        public static string Escape(string value)
        {
            string text = "";
            int num = 0;
            while (num < value.Length)
            {
                char c = value[num];
                // 'ñ', code 241, becomes "&#241;", which Unescape turns back into 'ñ'.
                bool flag = c > '\u007f';
                if (flag)
                {
                    text = string.Concat(new object[]
                    {
                        text,
                        "&#",
                        (int)c,
                        ";"
                    });
                }
                else
                {
                    // Control characters other than tab, line feed and carriage return are
                    // dropped; U+0001, for example, produces no output.
                    flag = c < ' ';
                    if (flag)
                    {
                        flag = c == '\t' || c == '\n' || c == '\r';
                        if (flag)
                        {
                            text += c;
                        }
                    }
                    else
                    {
                        // For example, "a<b & 'c'" becomes "a&lt;b &amp; &apos;c&apos;", and
                        // Unescape turns that back into the original text.
                        switch (value[num])
                        {
                            case '<':
                                text += "&lt;";
                                break;
                            case '>':
                                text += "&gt;";
                                break;
                            case '\'':
                                text += "&apos;";
                                break;
                            case '"':
                                text += "&quot;";
                                break;
                            case '&':
                                // An '&' that begins "&#x" or "&#X" is kept as is, so text that
                                // already holds hex references is not double-escaped. Decimal "&#"
                                // still becomes "&amp;#".
                                flag = num + 2 < value.Length && value[num + 1] == '#' && (value[num + 2] == 'x' || value[num + 2] == 'X');
                                if (flag)
                                {
                                    text += '&';
                                }
                                else
                                {
                                    text += "&amp;";
                                }
                                break;
                            default:
                                text += value[num];
                                break;
                        }
                    }
                }
                num++;
            }
            string result = text;
            return result;
        }

        public static void ProbeEscape(string value)
        {
            string text = Escape(value);
        }

        /// <summary>
        /// Returns "" when the element is null or Root is null; otherwise it looks up the child named
        /// by the element's Values/OuterValueName pair.
        /// </summary>
        public string GetValue(XmlElement element)
        {
            string result;
            bool flag = element == null || Root == null;
            if (flag)
            {
                result = "";
            }
            else
            {
                result = FindValueByName(element.Values, element.OuterValueName);
            }
            return result;
        }

        /// <summary>
        /// Like GetValue, but the lookup uses the element's Values/InnerValueName pair.
        /// </summary>
        public string GetAltValue(XmlElement element)
        {
            string result;
            bool flag = element == null || Root == null;
            if (flag)
            {
                result = "";
            }
            else
            {
                result = FindValueByName(element.Values, element.InnerValueName);
            }
            return result;
        }

        /// <summary>
        /// Returns the value of the first attribute whose name equals name exactly, with case
        /// counting. A null element, a null attribute list or no match gives an empty string.
        /// </summary>
        public string FindValueByName(XmlElement element, string name)
        {
            bool flag = element == null || element.Attributes == null;
            string result;
            if (flag)
            {
                result = "";
            }
            else
            {
                for (int i = 0; i < element.Attributes.GetCount(); i++)
                {
                    XmlAttribute child = (XmlAttribute)element.Attributes.GetItem(i);
                    // When two attributes share a name, only the first is ever returned.
                    flag = child.GetName().Equals(name);
                    if (flag)
                    {
                        result = child.GetValue();
                        return result;
                    }
                }
                result = "";
            }
            return result;
        }
    }
}

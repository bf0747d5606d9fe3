using System;
using System.Collections;
using System.Text;

namespace QbXml.Transactions
{
    /// <summary>
    /// Base of the JSON component (EJSONS).
    /// </summary>
    internal abstract class JsonComponentBase
    {
    }

    /// <summary>
    /// One member of the current JSON node: GetName() its name, GetValue() its value as JSON text
    /// (strings keep their quotes).
    /// </summary>
    internal sealed class JsonMember
    {
        private readonly string name;
        private readonly string value;

        public JsonMember(string name, string value)
        {
            this.name = name;
            this.value = value;
        }

        public string GetName() { return name; }
        public string GetValue() { return value; }
    }

    /// <summary>
    /// JSON parser behind EJSONS: Parse parses the text, SelectPath moves to a path ("/" the root,
    /// "/name" a member, "/[2]" an array element, 1-based), GetMembers lists the members of the current
    /// node, Clear clears. The other setters store the HTTP-side options the component seeds.
    /// </summary>
    internal sealed class JsonParser
    {
        private object root;
        private object current;
        private bool keepText = true;
        private string accept = "";
        private string contentType = "";
        private int followRedirects;
        private int authScheme;
        private string localFile = "";
        private string password = "";
        private int timeout;
        private long limit;
        private string authorization = "";
        private string user = "";
        private string otherHeaders = "";

        public JsonParser(object owner, object config)
        {
        }

        public void ff(string value) { accept = value ?? ""; }
        public void fw(string value) { contentType = value ?? ""; }
        public void fR(int value) { followRedirects = value; }
        public void PK(bool value) { keepText = value; }
        public void fA(int value) { authScheme = value; }
        public void RE(string value) { localFile = value ?? ""; }
        public void fi(string value) { password = value ?? ""; }
        public void Nv(int value) { timeout = value; }
        public void fO(long value) { limit = value; }
        public void Rq(string value) { authorization = value ?? ""; }
        public void fN(string value) { user = value ?? ""; }
        public void PN(string value) { otherHeaders = value ?? ""; }

        public void Dispose()
        {
            Clear();
        }

        public void Clear()
        {
            root = null;
            current = null;
        }

        public void Parse(string text)
        {
            int position = 0;
            root = ParseValue(text ?? "", ref position);
            current = root;
        }

        public void SelectPath(string path)
        {
            if (root == null || path == null || path.Length == 0)
                return;
            object node = path.StartsWith("/") ? root : current;
            foreach (string raw in path.Split('/'))
            {
                string part = raw.Trim();
                if (part.Length == 0)
                    continue;
                if (part.StartsWith("[") && part.EndsWith("]"))
                {
                    ArrayList list = node as ArrayList;
                    int index;
                    if (list == null || !int.TryParse(part.Substring(1, part.Length - 2), out index) || index < 1 || index > list.Count)
                        throw new QbStatusException(902, "JSON path not found: " + path);
                    node = list[index - 1];
                }
                else
                {
                    Members members = node as Members;
                    int at = members == null ? -1 : members.Names.IndexOf(part);
                    if (at < 0)
                        throw new QbStatusException(902, "JSON path not found: " + path);
                    node = members.Values[at];
                }
            }
            current = node;
        }

        public ConnectionList GetMembers()
        {
            ConnectionList list = new ConnectionList();
            if (current is Members)
            {
                Members members = (Members)current;
                for (int i = 0; i < members.Names.Count; i++)
                    list.Add(new JsonMember((string)members.Names[i], ToText(members.Values[i])));
            }
            else if (current is ArrayList)
            {
                ArrayList items = (ArrayList)current;
                for (int i = 0; i < items.Count; i++)
                    list.Add(new JsonMember("[" + (i + 1) + "]", ToText(items[i])));
            }
            return list;
        }

        private sealed class Members
        {
            public readonly ArrayList Names = new ArrayList();
            public readonly ArrayList Values = new ArrayList();
        }

        /// <summary>A string value as parsed, with its quotes.</summary>
        private sealed class Text
        {
            public string Value;
        }

        private static string ToText(object value)
        {
            if (value is Text)
                return "\"" + ((Text)value).Value + "\"";
            if (value is Members)
            {
                Members m = (Members)value;
                StringBuilder sb = new StringBuilder("{");
                for (int i = 0; i < m.Names.Count; i++)
                {
                    if (i > 0)
                        sb.Append(',');
                    sb.Append('"').Append(m.Names[i]).Append("\":").Append(ToText(m.Values[i]));
                }
                return sb.Append('}').ToString();
            }
            if (value is ArrayList)
            {
                ArrayList a = (ArrayList)value;
                StringBuilder sb = new StringBuilder("[");
                for (int i = 0; i < a.Count; i++)
                {
                    if (i > 0)
                        sb.Append(',');
                    sb.Append(ToText(a[i]));
                }
                return sb.Append(']').ToString();
            }
            return (string)value;
        }

        private static void SkipSpace(string s, ref int p)
        {
            while (p < s.Length && char.IsWhiteSpace(s[p]))
                p++;
        }

        private static object ParseValue(string s, ref int p)
        {
            SkipSpace(s, ref p);
            if (p >= s.Length)
                throw new QbStatusException(901, "JSON text ended unexpectedly.");
            char c = s[p];
            if (c == '{')
            {
                p++;
                Members members = new Members();
                SkipSpace(s, ref p);
                if (p < s.Length && s[p] == '}')
                {
                    p++;
                    return members;
                }
                while (true)
                {
                    SkipSpace(s, ref p);
                    Text name = ParseValue(s, ref p) as Text;
                    if (name == null)
                        throw new QbStatusException(901, "JSON member name expected at " + p + ".");
                    SkipSpace(s, ref p);
                    if (p >= s.Length || s[p] != ':')
                        throw new QbStatusException(901, "':' expected at " + p + ".");
                    p++;
                    members.Names.Add(name.Value);
                    members.Values.Add(ParseValue(s, ref p));
                    SkipSpace(s, ref p);
                    if (p < s.Length && s[p] == ',')
                    {
                        p++;
                        continue;
                    }
                    if (p < s.Length && s[p] == '}')
                    {
                        p++;
                        return members;
                    }
                    throw new QbStatusException(901, "',' or '}' expected at " + p + ".");
                }
            }
            if (c == '[')
            {
                p++;
                ArrayList items = new ArrayList();
                SkipSpace(s, ref p);
                if (p < s.Length && s[p] == ']')
                {
                    p++;
                    return items;
                }
                while (true)
                {
                    items.Add(ParseValue(s, ref p));
                    SkipSpace(s, ref p);
                    if (p < s.Length && s[p] == ',')
                    {
                        p++;
                        continue;
                    }
                    if (p < s.Length && s[p] == ']')
                    {
                        p++;
                        return items;
                    }
                    throw new QbStatusException(901, "',' or ']' expected at " + p + ".");
                }
            }
            if (c == '"')
            {
                int start = ++p;
                while (p < s.Length && s[p] != '"')
                {
                    if (s[p] == '\\')
                        p++;
                    p++;
                }
                if (p >= s.Length)
                    throw new QbStatusException(901, "Unterminated JSON string.");
                Text text = new Text();
                text.Value = s.Substring(start, p - start);
                p++;
                return text;
            }
            int begin = p;
            while (p < s.Length && s[p] != ',' && s[p] != '}' && s[p] != ']' && !char.IsWhiteSpace(s[p]))
                p++;
            return s.Substring(begin, p - begin);
        }
    }
}

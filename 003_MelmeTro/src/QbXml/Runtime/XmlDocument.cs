using System;
using System.IO;
using System.Text;
using System.Xml;

namespace QbXml.Transactions
{
    /// <summary>
    /// A node with a name and a text (XmlClient reads child elements through this view).
    /// </summary>
    internal abstract class XmlNodeView
    {
        public abstract string GetName();
        public abstract string GetText();
    }

    /// <summary>
    /// A name/value pair (XmlClient reads attributes through this view).
    /// </summary>
    internal abstract class XmlAttributeView
    {
        public abstract string GetName();
        public abstract string GetValue();
    }

    /// <summary>
    /// An attribute: GetName() is its name, GetValue() its (unescaped) value.
    /// </summary>
    internal sealed class XmlAttribute : XmlAttributeView
    {
        private readonly string name;
        private readonly string value;

        public XmlAttribute(string name, string value)
        {
            this.name = name;
            this.value = value;
        }

        public override string GetName()
        {
            return this.name;
        }

        public override string GetValue()
        {
            return this.value;
        }
    }

    /// <summary>
    /// One parsed element. Attributes holds its attributes; Values/OuterValueName name the value holding its whole
    /// XML and Values/InnerValueName the one holding its content XML (see XmlTextCodec.GetValue/GetAltValue).
    /// </summary>
    internal sealed class XmlElement : XmlNodeView
    {
        private readonly string name;
        private readonly string prefix;
        internal XmlElement Parent;
        internal readonly ConnectionList Children = new ConnectionList();
        internal readonly StringBuilder Text = new StringBuilder();
        /// <summary>Content in document order: XmlElement children and string text parts.</summary>
        internal readonly ConnectionList Content = new ConnectionList();
        public ConnectionList Attributes = new ConnectionList();
        public readonly string OuterValueName = "outer";
        public readonly string InnerValueName = "inner";

        public XmlElement(string name, string prefix)
        {
            this.name = name;
            this.prefix = prefix == null ? "" : prefix;
        }

        public XmlElement Values
        {
            get { return this.ValueHolder(); }
        }

        private XmlElement ValueHolder()
        {
            XmlElement holder = new XmlElement("#values", "");
            holder.Attributes.Add(new XmlAttribute("outer", this.GetOuterXml()));
            holder.Attributes.Add(new XmlAttribute("inner", this.GetInnerXml()));
            return holder;
        }

        public string GetPrefix()
        {
            return this.prefix;
        }

        public override string GetName()
        {
            return this.name;
        }

        /// <summary>
        /// First child element with the given name, or null.
        /// </summary>
        public XmlElement FindChild(string childName)
        {
            for (int i = 0; i < this.Children.Count; i++)
            {
                XmlElement child = (XmlElement)this.Children[i];
                if (child.name.Equals(childName))
                    return child;
            }
            return null;
        }

        public override string GetText()
        {
            return this.Text.ToString();
        }

        public int GetSize()
        {
            return this.Children.Count;
        }

        public ConnectionList GetChildren()
        {
            ConnectionList list = new ConnectionList();
            list.AddRange(this.Children);
            return list;
        }

        public string GetAttribute(string attributeName)
        {
            for (int i = 0; i < this.Attributes.Count; i++)
            {
                XmlAttribute a = (XmlAttribute)this.Attributes[i];
                if (a.GetName().Equals(attributeName))
                    return a.GetValue();
            }
            return null;
        }

        public string GetOuterXml()
        {
            StringBuilder sb = new StringBuilder();
            this.WriteTo(sb);
            return sb.ToString();
        }

        public string GetInnerXml()
        {
            StringBuilder sb = new StringBuilder();
            for (int i = 0; i < this.Content.Count; i++)
            {
                object part = this.Content[i];
                if (part is XmlElement)
                    ((XmlElement)part).WriteTo(sb);
                else
                    sb.Append(XmlTextCodec.Escape((string)part));
            }
            return sb.ToString();
        }

        private void WriteTo(StringBuilder sb)
        {
            string qualified = this.prefix.Length > 0 ? this.prefix + ":" + this.name : this.name;
            sb.Append('<').Append(qualified);
            for (int i = 0; i < this.Attributes.Count; i++)
            {
                XmlAttribute a = (XmlAttribute)this.Attributes[i];
                sb.Append(' ').Append(a.GetName()).Append("=\"").Append(XmlTextCodec.Escape(a.GetValue())).Append('"');
            }
            if (this.Content.Count == 0)
            {
                sb.Append("/>");
                return;
            }
            sb.Append('>').Append(this.GetInnerXml()).Append("</").Append(qualified).Append('>');
        }
    }

    /// <summary>
    /// Receives the parse events of a QbResponseDocument, in document order.
    /// </summary>
    internal interface XmlHandlerBase
    {
        void OnStartElement(string prefix, string name, string qualifiedName, bool empty);
        void OnTextData(byte[] data);
        void OnIgnoredText(string text);
        void OnEndElement(string prefix, string name, string qualifiedName, bool empty);
        void OnDocumentStart(string value);
        void OnLineNumber(int line, string value);
        void OnAttributeList(string name, string[] values);
        void OnNamespaceDeclaration(string value);
        void OnEntityReference(string value);
        void OnCdata(string value);
        void OnAttributeStart(string name, string value);
        void OnAttributeValue(string name, string value);
    }

    /// <summary>
    /// XML parser with an XPath-like cursor. Paths are "/" (the top element), "/A/B", "/[1]"
    /// (first top element), "A[2]" (second child named A), "[3]" (third child), ".." (parent);
    /// a path not starting with "/" is taken from the current element. Several top-level
    /// elements are allowed, as in a qbXML fragment. A listener that is an XmlHandlerBase gets
    /// the parse events; during OnStartElement the cursor is on the element being opened.
    /// </summary>
    internal class QbResponseDocument : Constants
    {
        protected internal XmlElement Root;
        protected internal XmlElement CurrentElement;
        private string currentPath = "";
        private readonly XmlHandlerBase handler;
        private readonly object owner;
        private bool buildTree = true;
        private bool validate;
        private bool qbxmlMode;
        private bool fragmentMode;

        public QbResponseDocument(object listener, object owner)
        {
            this.handler = listener as XmlHandlerBase;
            this.owner = owner;
        }

        public void Dispose()
        {
            this.Clear();
        }

        /// <summary>Drops the parsed document.</summary>
        public void Clear()
        {
            this.Root = null;
            this.CurrentElement = null;
            this.currentPath = "";
        }

        /// <summary>Whether the text must be well formed (one top element).</summary>
        public void SetValidate(bool value)
        {
            this.validate = value;
        }

        /// <summary>Whether a tree is kept for the cursor methods after parsing.</summary>
        public void SetKeepTree(bool value)
        {
            this.buildTree = value;
        }

        public void SetLazyParsing(bool value)
        {
            this.SetKeepTree(true);
        }

        public void SetLenient(bool value)
        {
            this.validate = !value;
        }

        public void SetQbxmlMode(bool value)
        {
            this.qbxmlMode = value;
        }

        public void SetFragmentMode(bool value)
        {
            this.fragmentMode = value;
        }

        /// <summary>
        /// Parses the text; the cursor is then on the first top-level element.
        /// </summary>
        public void Parse(string xml)
        {
            XmlElement document = new XmlElement("#document", "");
            XmlReaderSettings settings = new XmlReaderSettings();
            settings.ConformanceLevel = this.validate ? ConformanceLevel.Document : ConformanceLevel.Fragment;
            settings.DtdProcessing = DtdProcessing.Ignore;
            settings.IgnoreComments = true;
            settings.IgnoreProcessingInstructions = true;
            settings.XmlResolver = null;
            XmlElement current = document;
            this.Root = document;
            try
            {
                using (XmlReader reader = XmlReader.Create(new StringReader(xml == null ? "" : xml), settings))
                {
                    if (this.handler != null)
                        this.handler.OnDocumentStart("");
                    while (reader.Read())
                    {
                        switch (reader.NodeType)
                        {
                            case XmlNodeType.Element:
                            {
                                XmlElement element = new XmlElement(reader.LocalName, reader.Prefix);
                                element.Parent = current;
                                bool empty = reader.IsEmptyElement;
                                if (reader.HasAttributes)
                                {
                                    for (int i = 0; i < reader.AttributeCount; i++)
                                    {
                                        reader.MoveToAttribute(i);
                                        element.Attributes.Add(new XmlAttribute(reader.Name, reader.Value));
                                    }
                                    reader.MoveToElement();
                                }
                                current.Children.Add(element);
                                current.Content.Add(element);
                                this.CurrentElement = element;
                                if (this.handler != null)
                                    this.handler.OnStartElement(element.GetPrefix(), element.GetName(), reader.Name, empty);
                                if (empty)
                                {
                                    if (this.handler != null)
                                        this.handler.OnEndElement(element.GetPrefix(), element.GetName(), reader.Name, true);
                                }
                                else
                                {
                                    current = element;
                                }
                                break;
                            }
                            case XmlNodeType.EndElement:
                                if (this.handler != null)
                                    this.handler.OnEndElement(reader.Prefix, reader.LocalName, reader.Name, false);
                                if (current.Parent != null)
                                    current = current.Parent;
                                break;
                            case XmlNodeType.Text:
                            case XmlNodeType.CDATA:
                            case XmlNodeType.SignificantWhitespace:
                                current.Text.Append(reader.Value);
                                current.Content.Add(reader.Value);
                                if (this.handler != null)
                                    this.handler.OnTextData(Encoding.UTF8.GetBytes(XmlTextCodec.Escape(reader.Value)));
                                break;
                            case XmlNodeType.Whitespace:
                                if (this.handler != null)
                                    this.handler.OnIgnoredText(reader.Value);
                                break;
                        }
                    }
                }
            }
            catch (XmlException ex)
            {
                throw new QbStatusException(901, "XML parse error: " + ex.Message);
            }
            this.CurrentElement = document.Children.Count > 0 ? (XmlElement)document.Children[0] : null;
            this.currentPath = this.CurrentElement == null ? "" : "/" + this.CurrentElement.GetName();
        }

        /// <summary>
        /// Finds the element a path names, or null.
        /// </summary>
        private XmlElement Resolve(string path, out string resolvedPath)
        {
            resolvedPath = this.currentPath;
            if (this.Root == null)
                return null;
            if (path == null)
                path = "";
            XmlElement node;
            string nodePath;
            if (path.StartsWith("/"))
            {
                node = this.Root;
                nodePath = "";
                if (path.Trim('/').Length == 0)
                {
                    if (this.Root.Children.Count == 0)
                        return null;
                    XmlElement top = (XmlElement)this.Root.Children[0];
                    resolvedPath = "/" + top.GetName();
                    return top;
                }
            }
            else
            {
                node = this.CurrentElement;
                nodePath = this.currentPath;
                if (node == null)
                    return null;
            }
            string[] parts = path.Split('/');
            foreach (string raw in parts)
            {
                string part = raw.Trim();
                if (part.Length == 0 || part.Equals("."))
                    continue;
                if (part.Equals(".."))
                {
                    if (node.Parent != null && node.Parent != this.Root)
                    {
                        node = node.Parent;
                        int cut = nodePath.LastIndexOf('/');
                        nodePath = cut > 0 ? nodePath.Substring(0, cut) : nodePath;
                    }
                    continue;
                }
                string childName = part;
                int index = 1;
                int open = part.IndexOf('[');
                if (open >= 0 && part.EndsWith("]"))
                {
                    childName = part.Substring(0, open);
                    string number = part.Substring(open + 1, part.Length - open - 2);
                    if (number.Equals("last()"))
                        index = -1;
                    else if (!int.TryParse(number, out index))
                        return null;
                }
                XmlElement found = null;
                int seen = 0;
                XmlElement last = null;
                for (int i = 0; i < node.Children.Count; i++)
                {
                    XmlElement child = (XmlElement)node.Children[i];
                    if (childName.Length == 0 || childName.Equals("*") || child.GetName().Equals(childName))
                    {
                        seen++;
                        last = child;
                        if (seen == index)
                        {
                            found = child;
                            break;
                        }
                    }
                }
                if (index == -1)
                    found = last;
                if (found == null)
                    return null;
                node = found;
                nodePath = nodePath + "/" + part;
            }
            if (node == this.Root)
                return null;
            resolvedPath = nodePath;
            return node;
        }

        /// <summary>Moves the cursor; an unknown path raises status 902.</summary>
        public void SelectPath(string path)
        {
            if (this.Root == null && (path == null || path.Length == 0))
                return;
            string resolved;
            XmlElement node = this.Resolve(path, out resolved);
            if (node == null)
                throw new QbStatusException(902, "XPath not found: " + path);
            this.CurrentElement = node;
            this.currentPath = resolved;
        }

        /// <summary>Moves the cursor when the path exists and tells whether it did.</summary>
        public bool TrySelectPath(string path)
        {
            string resolved;
            XmlElement node = this.Resolve(path, out resolved);
            if (node == null)
                return false;
            this.CurrentElement = node;
            this.currentPath = resolved;
            return true;
        }

        public bool HasXPath(string path)
        {
            string resolved;
            return this.Resolve(path, out resolved) != null;
        }

        /// <summary>The element at path, without moving the cursor; null when there is none.</summary>
        public XmlElement FindElement(string path)
        {
            string resolved;
            return this.Resolve(path, out resolved);
        }

        public XmlElement Current
        {
            get { return this.CurrentElement; }
        }

        public string GetXPath()
        {
            return this.currentPath;
        }

        private XmlElement Cursor()
        {
            if (this.CurrentElement == null)
                throw new QbStatusException(901, "Error in XML Parser: No elements available.");
            return this.CurrentElement;
        }

        /// <summary>Name of the current element.</summary>
        public string GetElementName()
        {
            return this.Cursor().GetName();
        }

        /// <summary>XML of the current element.</summary>
        public string GetElementXml()
        {
            return this.Cursor().GetOuterXml();
        }

        /// <summary>Content XML of the current element.</summary>
        public string ToXmlContent()
        {
            return this.Cursor().GetInnerXml();
        }

        /// <summary>Text of the current element.</summary>
        public string GetText()
        {
            return this.Cursor().GetText();
        }

        /// <summary>Child elements of the current element.</summary>
        public ConnectionList GetChildElements()
        {
            if (this.CurrentElement == null)
                return new ConnectionList();
            return this.CurrentElement.GetChildren();
        }

        public DepositLineCollection GetChildren()
        {
            DepositLineCollection list = new DepositLineCollection();
            list.AddRange(this.GetChildElements());
            return list;
        }

        public int GetChildCount()
        {
            return this.GetChildElements().Count;
        }

        /// <summary>Attributes of the current element.</summary>
        public ConnectionList GetAttributes()
        {
            if (this.CurrentElement == null)
                return new ConnectionList();
            return this.CurrentElement.Attributes;
        }

        /// <summary>Number of attributes of the current element.</summary>
        public int GetAttributeCount()
        {
            return this.GetAttributes().Count;
        }

        public string GetAttributeName(int index)
        {
            return ((XmlAttribute)this.GetAttributes()[index]).GetName();
        }

        public string GetAttributeValue(int index)
        {
            return ((XmlAttribute)this.GetAttributes()[index]).GetValue();
        }

        /// <summary>Value of the named attribute of the current element; status 902 when absent.</summary>
        public string GetAttribute(string name)
        {
            string value = this.Cursor().GetAttribute(name);
            if (value == null)
                throw new QbStatusException(902, "Attribute not found: " + name);
            return value;
        }

        /// <summary>Parser options by name (such as CacheContent); all are accepted.</summary>
        protected internal override string ReadSetting(ConfigSource setting)
        {
            return Constants.EmptyValue;
        }
    }

    /// <summary>
    /// The parser behind XmlClient.
    /// </summary>
    internal sealed class XmlClientParser : QbResponseDocument
    {
        public XmlClientParser(object listener, object owner) : base(listener, owner)
        {
        }
    }

    /// <summary>
    /// Base of XmlClient.
    /// </summary>
    public abstract class XmlClientBase
    {
    }
}

/*
 * Writes a named element into an InfoBuilder as <tag>content</tag>, with content appended
 * verbatim. Subclasses change the output by overriding IsEnabled, which suppresses the whole
 * element when false, or the open, content and close steps that Write calls in that order.
 */
namespace QbXml.Transactions
{
    internal class XmlSection
    {
        public XmlSection(string tagName) : this(tagName, "") 
		{ 
		}

        private string tagName = "";
        private string content = "";

        public XmlSection(string tagName, string content)
        {
           this.tagName = tagName;
           this.content = content;
		}
        
		public virtual void Write(InfoBuilder writer)
		{
		  if ( IsEnabled() )
		  {
			WriteOpenTag(writer);
			WriteContent(writer);
			WriteCloseTag(writer);
		  }
		}

		protected virtual void WriteOpenTag(InfoBuilder writer)
		{
           writer.Append("<");
           writer.Append(this.tagName);
           writer.Append(">");
		}

		protected virtual void WriteCloseTag(InfoBuilder writer)
		{
           writer.Append("</");
           writer.Append(this.tagName);
           writer.Append(">");
		}

		protected virtual void WriteContent(InfoBuilder writer)
		{
           writer.Append(content);
		}


        public virtual bool IsEnabled()
        {
           bool num = true;
           return num;
		}
  }
}

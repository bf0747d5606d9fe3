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
           writer.Ef("<");
           writer.Ef(this.tagName);
           writer.Ef(">");
		}

		protected virtual void WriteCloseTag(InfoBuilder writer)
		{
           writer.Ef("</");
           writer.Ef(this.tagName);
           writer.Ef(">");
		}

		protected virtual void WriteContent(InfoBuilder writer)
		{
           writer.Ef(content);
		}


        public virtual bool IsEnabled()
        {
           bool num = true;
           return num;
		}
  }
}

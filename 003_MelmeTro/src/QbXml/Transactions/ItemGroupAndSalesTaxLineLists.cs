/*
 * Two line containers build their lines from text and render them as XML. One holds group lines
 * whose element and reference names switch between an assembly form and a group form, and it
 * pushes that mode into each line before the base rendering. The other holds sales tax items and
 * joins each item's tax XML itself.
 */
namespace QbXml.Transactions
{
	internal sealed class InventoryGroupLine : LineContainer
	{
		internal bool IsInventoryAssembly;

		internal InventoryGroupLine(object owner, string name, string tagPath, string typeName, string entityTypeName, int first, int second, int third) : base(owner, name, tagPath, typeName, entityTypeName, first, second, third)
		{
			this.IsInventoryAssembly = false;
		}

		public override void AddLine(string text)
		{
			this.Lines.Add(new ItemGroupLine(text, this.IsInventoryAssembly));
		}

		internal override string ToXml()
		{
			int i;
			// Each line's mode is reset from the current flag just before rendering, so lines
			// added before a later SetAssemblyMode still match it.
			for (i = 0; i < this.Lines.GetCount(); i++)
			{
				((ItemGroupLine)this.Lines.GetItem(i)).SetInventoryMode(this.OwnerHasKey());
			}
			string result = base.ToXml();
			return result;
		}

		public bool OwnerHasKey()
		{
			bool isAssembly = this.IsInventoryAssembly;
			return isAssembly;
		}

		public void SetAssemblyMode(bool isAssembly)
		{
			if (isAssembly)
			{
				this.SetItemName("ItemInventoryAssemblyLine");
				this.SetItemRef("ItemInventoryAssemblyLine");
			}
			else
			{
				this.SetItemName("ItemGroupLine");
				this.SetItemRef("ItemGroupLine");
			}
			this.IsInventoryAssembly = isAssembly;
		}

		internal void ApplyMode(XmlTextCodec codec, bool isAssembly)
		{
			this.SetAssemblyMode(isAssembly);
			// The mode is set first, so the names and flag are in place before the codec's lines
			// are parsed.
			this.ParseLines(codec);
		}
	}
	internal sealed class PlainLineGroup : LineContainer
	{
		internal PlainLineGroup(object owner, string name, string tagPath, string typeName, string entityTypeName, int first, int second, int third) : base(owner, name, tagPath, typeName, entityTypeName, first, second, third)
		{
		}

		public override void AddLine(string text)
		{
			this.Lines.Add(new SalesTaxItem(text));
		}

		internal override string ToXml()
		{
			// Base rendering is skipped, so the output is only the joined tax XML, or an empty
			// string when there are no lines.
			string text = "";
			for(int i = 0; i < this.Lines.GetCount(); i++)
			{
				text += ((SalesTaxItem)this.Lines.GetItem(i)).GetTaxAsXml();
			}
			string result = text;
			return result;
		}
	}
}

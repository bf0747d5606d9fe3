using System;
using System.Collections.Generic;
using MelmeTro;

namespace QbXml.Transactions
{
	/// <summary>
	/// GetTables (quickbooksadoGetTables): pushes one item per provider table with its name (tablename),
	/// description and entity; input tablename narrows it to one table.
	/// </summary>
	public abstract class GetTablesOperation : RSBOperation
	{
		public void Exec(RSBContext ctx)
		{
			string only = ctx.GetInput("tablename");
			foreach (TableDef table in TableCatalog.Tables)
			{
				if (!StringHelper.IsNullOrEmpty(only) && !ColumnNameComparer.AreEqual(only, table.Name)) continue;
				ctx.SetOutput("tablename", table.Name);
				ctx.SetOutput("description", table.Description);
				ctx.SetOutput("entityname", table.Entity);
				ctx.SetOutput("objecttype", table.ObjectType);
				ctx.PushItem();
			}
		}

		public string Info()
		{
			InfoBuilder info = new InfoBuilder();
			info.Append("<rsb:info desc='Lists the tables of the QuickBooks provider.'>");
			info.Append("<input name='tablename' desc='Lists only this table.' />");
			info.Append("<output name='tablename' desc='The name of the table.' />");
			info.Append("<output name='description' desc='What the table holds.' />");
			info.Append("<output name='entityname' desc='The QuickBooks entity of the table.' />");
			info.Append("<output name='objecttype' desc='KnownList, KnownTransaction, LineItem, List, Transaction or OtherCollection.' />");
			info.Append("</rsb:info>");
			return info.ToString();
		}
	}

	/// <summary>
	/// GetTableColumns (quickbooksadoGetTableColumns): pushes one item per column of the table named by
	/// query:table (or tablename): columnname, datatype, iskey, isreadonly, islist, description.
	/// </summary>
	public abstract class GetTableColumnsOperation : RSBOperation
	{
		public void Exec(RSBContext ctx)
		{
			string name = ctx.GetInput("query:table");
			if (StringHelper.IsNullOrEmpty(name)) name = ctx.GetInput("tablename");
			if (StringHelper.IsNullOrEmpty(name)) throw new ProviderException("The table must be given as query:table.");
			TableDef table = TableCatalog.Get(name);
			foreach (ColumnDef column in table.Columns)
			{
				ctx.SetOutput("tablename", table.Name);
				ctx.SetOutput("columnname", column.Name);
				ctx.SetOutput("datatype", column.DataType);
				ctx.SetOutput("iskey", column.IsKey ? "true" : "false");
				ctx.SetOutput("isreadonly", column.IsReadOnly ? "true" : "false");
				ctx.SetOutput("islist", column.IsList ? "true" : "false");
				ctx.SetOutput("description", column.Description);
				ctx.PushItem();
			}
		}

		public string Info()
		{
			InfoBuilder info = new InfoBuilder();
			info.Append("<rsb:info desc='Lists the columns of a table of the QuickBooks provider.'>");
			info.Append("<input name='query:table' desc='The table.' required='true' />");
			info.Append("<input name='sysresults' desc='Accepted for the callers that pass it; every column is listed.' />");
			info.Append("<output name='columnname' desc='The name of the column.' />");
			info.Append("<output name='datatype' desc='string, int, decimal, double, bool, date or datetime.' />");
			info.Append("<output name='iskey' desc='Whether the column is the key.' />");
			info.Append("<output name='isreadonly' desc='Whether the column cannot be written.' />");
			info.Append("<output name='islist' desc='Whether the column holds one value per line.' />");
			info.Append("</rsb:info>");
			return info.ToString();
		}
	}

	/// <summary>A provider of query attributes (QBName, QBStartTxnDate ...) computed from a statement.</summary>
	public abstract class QueryItemBase
	{
		public abstract AttributeList<string> ListAttrs();
		public abstract string GetAttr(string name, QueryContext context);
	}

	/// <summary>Creates the query item of a provider.</summary>
	internal abstract class QbItemProviderBase
	{
		public abstract QueryItemBase CreateQueryItem();
	}

	/// <summary>The base of an attribute set: no attributes of its own.</summary>
	internal class AttributeProviderBase
	{
		public virtual AttributeList<string> ListAttrs() { return new AttributeList<string>(); }
		public virtual string GetAttr(string name, QueryContext context) { return ""; }
	}

	/// <summary>The query item providers registered by the provider's defaults.</summary>
	internal static class PluginRegistry
	{
		private static readonly List<QbItemProviderBase> providers = new List<QbItemProviderBase>();

		public static void Register(QbItemProviderBase provider)
		{
			lock (providers) providers.Add(provider);
		}

		/// <summary>The attributes every registered query item gives for the statement.</summary>
		public static void Fill(RSBItem target, QueryContext context)
		{
			List<QbItemProviderBase> list;
			lock (providers) list = new List<QbItemProviderBase>(providers);
			foreach (QbItemProviderBase provider in list)
			{
				QueryItemBase item = provider.CreateQueryItem();
				foreach (string name in item.ListAttrs())
				{
					string value = item.GetAttr(name, context);
					if (!string.IsNullOrEmpty(value)) target.SetAttr(name, value);
				}
			}
		}
	}
}

using System;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	public partial class QBBase
	{
		/// <summary>The operation's class name, as the log lines ("X request sent") name it.</summary>
		protected internal string GetName()
		{
			return StringHelper.GetTypeName(this);
		}
	}
}

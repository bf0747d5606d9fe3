/*
 * Names operation inputs as string constants whose values spell the constant names exactly, so
 * code can write QBinput.referencenumber where CreditMemoBase passes the literal "referencenumber"
 * to ctx.GetInput. The values are plain data: nothing in this class checks or reads them, and
 * renaming a constant does not change the key text.
 */
using System;

namespace MelmeTro.QbOps
{
	/// <summary>The names of the operations' inputs.</summary>
	public static class QBinput
	{
		public const string id = "id";
		public const string name = "name";
		public const string conn = "conn";
		public const string qbxmlversion = "qbxmlversion";
		public const string connectionguid = "connectionguid";
		public const string namematchtype = "namematchtype";
		public const string referencenumber = "referencenumber";
		public const string startdate = "startdate";
		public const string enddate = "enddate";
		public const string startmodifieddate = "startmodifieddate";
		public const string endmodifieddate = "endmodifieddate";
		public const string starttxndate = "starttxndate";
		public const string endtxndate = "endtxndate";
		public const string vendorname = "vendorname";
		public const string vendorid = "vendorid";
		public const string accountspayable = "accountspayable";
		public const string accountspayableid = "accountspayableid";
		public const string paidstatus = "paidstatus";
	}
}

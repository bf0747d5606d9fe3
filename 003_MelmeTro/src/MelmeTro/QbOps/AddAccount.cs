/*
 * Adds an account. It opens the connection, requires a non-empty name input, copies the inputs
 * with GetData and logs the request. It then either connects and pushes the result, or, when
 * writetofile is set, writes the full request text from GetTaxId to a file. The finally block
 * closes the connection on every path.
 */
using System;
using System.Text;
using System.Data.RSBusUtils;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps{
	/// <summary>
	/// Summary description for AddAccount.
	/// </summary>
	public class AddAccount : AccountBase, RSBOperation{
		static string NAME = "addaccount";
        
		public void Exec(RSBContext ctx){
			EAccount acct = new EAccount();

			try{
				OpenQBConnection(ctx, acct);
				
				// The name check runs after the connection is opened, so a missing name still
				// reaches CloseQBConnection.
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
					throw new ProviderException("Customer name is missing.");

				GetData(ctx, acct);

				LogRequest(ctx, acct);
				
				if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile"))){
					acct.Connect();
					PushAccount(ctx, acct);
				}else{
					acct.ExecuteCommand("FullRequest=True");
					WriteToFile(ctx, acct.GetTaxId());
				}
			}catch(Exception ex){
				throw new ProviderException(ex);
			}finally{
				CloseQBConnection(ctx, acct);
			}
		}
		
		public string Info(){
			StringBuilder outp = new StringBuilder();
			
			outp.Append("<rsb:info                   desc='Adds an Account in QuickBooks.'>");
			outp.Append(NS);
			outp.Append(QBBasic);
			outp.Append(InWriteToFile);
			outp.Append(InAccountInfo);
			outp.Append(OutAccountInfo);
			outp.Append("</rsb:info>");

			string tableDesc = outp.ToString();
			return tableDesc;
		}
		
		#region implemented abstract members of QBBase

		/// <summary>
		/// Job type 0 makes LogRequest label the entry as an add request.
		/// </summary>
		protected internal override int GetJobType()
		{
			int jobType = 0;
			return jobType;
		}

		#endregion
	}
}

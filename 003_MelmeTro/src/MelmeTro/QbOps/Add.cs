using System;
using nsoftware.InQB;
using System.Text;
using System.Data.RSBusUtils;
using QbXml.Transactions;

namespace MelmeTro.QbOps{
	/// <summary>
	/// Summary description for Add.
	/// </summary>
	public class Add : QBAction, RSBOperation{	
		public void Exec(RSBContext rsbContext){
			SetContext(rsbContext);
			EQBObject eobj = new EQBObject();

			try{
				// 
				// We first Open a connection with QuickBooks as usual.
				//
				OpenQBConnection(ctx, eobj);

				//
				// DoAction will return a boolean value and if it is true, we will
				//   not have to do anything except make the connection.
				//
				if (!DoAction(eobj)){
					AddProperties(eobj);
					LogAction(ctx, eobj);
					
					// Do the QB request
					// eObj is the EQBObject as defined by the API
					//
					if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile"))){
						eobj.Close();
						ProcessResponse("Object added successfully.", eobj);
					}else{
						eobj.GetResolvedName("FullRequest=True");
						WriteToFile(ctx, eobj.GetLabel());
					}
				}else{
					ProcessResponse("Object added successfully.", eobj);
				}
			}finally{
				// Close the QuickBoooks Connection
				CloseQBConnection(ctx, eobj);
			}
		}

		public string Info(){
			StringBuilder outp = new StringBuilder();

			outp.Append("<rsb:info                          desc='Generic add, applicable to all objects in your Quickbooks account.'>");
			outp.Append(NS);
			outp.Append(QBBasic);
			outp.Append(InWriteToFile);

			outp.Append(INPUT);

			outp.Append("<rsb:input  name=property#         desc='The name of the property to be added.' />");

			outp.Append("<rsb:input  name=propertyvalue#    desc='The value of the property to be added.' />");

			outp.Append("<rsb:input  name=propertytype#     desc='The type of the property to update.' "+
				"values='string,date,datetime,double,integer,boolean,aggregate' default='string'/>");

			outp.Append("<rsb:input  name=rawxml            desc='The raw xml to send to Quickbooks processor. If the rawxml is set, the other properties will be ignored and the output will be the unparsed response xml. ' />");

			outp.Append("<rsb:output name=output:*          desc='The output properties.'/>");
			
			outp.Append("</rsb:info>");

			string tableDesc = outp.ToString();

			return tableDesc;
		}

		protected internal override int GetJobType(){
			int jobType = 0;
			return jobType;
		}
	}
}

/*
 * Updates an existing vendor. Exec opens a connection, requires an id for setRefId, loads the
 * inputs with GetData, logs, runs doRequest, applies custom fields and pushes the vendor. Any
 * exception becomes a ProviderException, and the connection is always closed.
 */
using System;
using System.Web;
using nsoftware.InQB;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
	public class UpdateVendor : VendorBase, MIRORELOperation
	{
		private static String inputName = "updatevendor";



		public void Exec(MIRORELContext ctx) 
		{
			EVendor vendor = new EVendor();

			try 
			{
				OpenQBConnection(ctx, vendor);
				// set up any inputs specific to UpdateVendor request
                // required params
                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    // A missing or empty id throws before GetData, so no other input is read for a
                    // request without a target.
                    vendor.setRefId(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Vendor you want to update.");
                }
				GetData(ctx, vendor);

                LogRequest(ctx, vendor);

                // doRequest runs after the request is logged and before custom fields are applied
                // and the vendor is pushed.
                vendor.doRequest();

                UpdateCustomFields(ctx, vendor);

                PushVendor(ctx, vendor);
			}
			catch(Exception ex) 
			{
				throw new ProviderException(ex); 
			}
			finally 
			{
                CloseQBConnection(ctx, vendor);
			}
		}

        public String Info()
        {
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info            desc='Updates a Vendor in QuickBooks.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id       desc='The vendor ID. The vendor must exist in QuickBooks Vendor list.' required=true/>");
            info.Append("<input name=name     desc='The name of the vendor.'/>");
            info.Append(InVendorInfo);
            info.Append(InCustomField);
            info.Append(VendorBase.OutVendorInfo);
            info.Append("</mirorel:info>");
            
            return info.ToString();

        }

		protected internal override int GetJobType()
		{
			return 0x00000001;
		}
	}
}

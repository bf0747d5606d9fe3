/*
 * Creates a vendor in QuickBooks through an EVendor component, driven by inputs read from the
 * RSBContext. Exec opens the connection, requires a vendor name, fills the component and logs the
 * request. It then either sends the request, updates custom fields and pushes the vendor result,
 * or only writes the request XML to a file. The connection is closed in every case. Info returns
 * an XML description of the accepted inputs and outputs.
 */
using System;
using System.Linq;
using MelmeTro;
using nsoftware.InQB;
using System.Web;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class AddVendor : VendorBase, RSBOperation
    {
        private static string OperationName = "addvendor";

        public void Exec(RSBContext ctx)
        {
            // Created before the try block so that the finally block can close its connection.
            EVendor ed = new EVendor();
            try
            {
                OpenQBConnection(ctx, ed);
                // This check runs after the connection is opened, so a missing name still passes
                // through the finally block and closes the connection.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
                {
                    throw new ProviderException("Vendor name is missing.");
                }

                GetData(ctx, ed);
                LogRequest(ctx, ed);

                // An empty or absent writetofile input means a live request. Any other value skips
                // DoRequest, UpdateCustomFields and PushVendor.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
                {
                    ed.DoRequest();
                    UpdateCustomFields(ctx, ed);

                    PushVendor(ctx, ed);
                }
                else
                {
                    // FullRequest=True is set before GetRqXml so that the written file holds the
                    // full request.
                    ed.SetRqXml("FullRequest=True");
                    WriteToFile(ctx, ed.GetRqXml());
                }
            }
            catch (Exception e)
            {
                // Every exception, including one that is already a ProviderException, is wrapped
                // again here.
                throw new ProviderException(e);
            }
            finally
            {
                CloseQBConnection(ctx, ed);
            }
        }

        public string Info()
        {
            InfoBuilder xml = new InfoBuilder();
            xml.Append("<rsb:info" +
                       "                   desc='Adds a Vendor in QuickBooks.'>");
            xml.Append(NS);
            xml.Append(QBBasic);
            xml.Append(InWriteToFile);
            xml.Append("<input name=name" +
                       "            desc='The name of the vendor.'" +
                       " required=true" +
                       " default=''/>");
            xml.Append(
                "<input name='outputitem'" +
                "         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.'" +
                " default='transaction'" +
                " values='transaction,lineitem,expenseitem,linkedtxn'/>");

            xml.Append(InVendorInfo);
            xml.Append(InCustomField);
            xml.Append(OutVendorInfo);

            xml.Append("</rsb:info>");
            return xml.ToString();
        }


        /// <summary>
        /// Always returns job type 0.
        /// </summary>
        protected internal override int GetJobType()
        {
            int job = 0;
            return job;

        }

    }

}

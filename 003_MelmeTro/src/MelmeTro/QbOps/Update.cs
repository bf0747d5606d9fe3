/*
 * Runs a generic update of any QuickBooks object, unless DoAction takes over the request, and
 * reports through ProcessResponse in both cases. The generic path looks up the object by id and
 * keeps its EditSequence. It then sets objectname, objecttype, an id pair and the EditSequence
 * pair, adds the requested properties and logs the action. The connection is closed in every case,
 * but errors are not wrapped.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class Update : QBAction, RSBOperation
    {

        #region RSBOperation Members

        public void Exec(RSBContext rsbContext)
        {

            // Called before anything else, since the rest of Exec reads inputs through both ctx
            // and rsbContext.
            SetContext(rsbContext);

            nsoftware.InQB.EQBObject qbo = new nsoftware.InQB.EQBObject();
            try
            {

                
                OpenQBConnection(ctx, qbo);

                // DoAction handles the request on its own when it returns true, as with rawxml,
                // and the generic update path is then skipped; the response is processed on both.
                if (!DoAction(qbo))
                {
                    
                    String oid = rsbContext.GetInput("id");                   

                    // An empty or missing id is rejected before SetLinked is called.
                    if (oid == null || oid.Equals(""))
                    {
                        throw new ProviderException("The id must be specified.");
                    }

                    qbo.SetLinked(oid);

                    // Read right after SetLinked and kept in a local, so this same value is
                    // written back below as the EditSequence pair.
                    String editsequence = qbo.GetValue("EditSequence");

                    qbo.Delete();

                    qbo.SetLabel(ctx.GetInput("objectname"));
                    qbo.SetDescription(ctx.GetInput("objecttype"));

                    // The key is built from objecttype. For example, objecttype Customer gives the
                    // pair CustomerID set to the id.
                    qbo.SetPair(ctx.GetInput("objecttype") + "ID", oid);
                    qbo.SetPair("EditSequence", editsequence);


                    AddProperties(qbo);

                    LogAction(ctx, qbo);

                    // Reset is the last step of the generic path, before ProcessResponse reads the
                    // outcome.
                    qbo.Reset();
                }
                ProcessResponse("Object updated successfully.", qbo);
            }
            finally
            {
                // There is no catch, so exceptions reach the caller unwrapped. The connection is
                // still closed.
                CloseQBConnection(ctx, qbo);
            }

        }

        /// <summary>
        /// Returns rsb:info markup for the id, the numbered property#, propertyvalue# and
        /// propertytype# inputs, and rawxml.
        /// </summary>
        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                          desc='Generic update, applicable to all objects in your Quickbooks account.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append(INPUT);
            info.Append("<rsb:input  name=id                desc='The id of the object to update.'/>");
            info.Append("<rsb:input  name=property#         desc='The name of the property to update.' />");
            info.Append("<rsb:input  name=propertyvalue#    desc='The value of the property to update.' />");
            info.Append("<rsb:input  name=propertytype#     desc='The type of the property to update.' values='string,date,datetime,double,integer,boolean,aggregate' default='string'/>");
            info.Append("<rsb:input  name=rawxml            desc='The raw xml to send to Quickbooks processor. If the rawxml is set, the other properties will be ignored and the output will be the unparsed response xml. ' />");
            info.Append("<rsb:output name=output:*          desc='The output varies according to the objects.' />");
            info.Append("</rsb:info>");
            return info.ToString();
        }


        /// <summary>
        /// Returns the constant 1, as UpdateAccount, UpdateBill and UpdateBillPaymentCheck also do.
        /// </summary>
        protected internal override int GetJobType()
        {
            int retval = 1;
            return retval;
        }

        #endregion
    }


}

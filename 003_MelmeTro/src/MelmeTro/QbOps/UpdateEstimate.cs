/*
 * Updates an existing estimate, optionally moving it to another customer. Exec opens a connection
 * for one EEstimate and calls ApplyEstimateChanges. That method opens a second connection for an
 * ECustomer that is used to look up the new customer, then writes the id, customer and address
 * values onto the estimate. It copies header and item inputs, logs, calls Apply, applies custom
 * fields and pushes the output. Each method closes only the connection it opened, and Exec wraps
 * any failure in ProviderException.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update Estimate in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateEstimate : EstimateBase, RSBOperation
    {
        #region RSBOperation Members

        public void Exec(RSBContext ctx)
        {
            EEstimate Estimate = new EEstimate();

            try
            {
                // ApplyEstimateChanges expects the estimate's connection to be open already; it
                // opens and closes only its own customer connection.
                this.OpenQBConnection(ctx, Estimate);
             
                this.ApplyEstimateChanges(ctx,Estimate);
            }
            catch (Exception ex)
            {
                // Exceptions from ApplyEstimateChanges, which has no catch of its own, are wrapped
                // here.
                throw new ProviderException(ex);
            }
            finally
            {
                this.CloseQBConnection(ctx, Estimate);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();
            info.Append("<rsb:info                 desc=\'Updates an Estimate in QuickBooks. Not supported wh" +
                        "en using QuickBooks Online Edition.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id            desc=\'The estimate ID. The estimate must exist in Quick" +
                    "Books.\' required=true/>");
            info.Append("<input name=customername  desc=\'New customer name this invoice is to be recorded" +
                    " under. Customer must exist in QuickBooks (in Customer list).\'/>");
            info.Append("<input name=customerid    desc=\'New customer id this invoice is to be recorded und" +
                    "er. Customer must exist in QuickBooks (in Customer list).\'/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or oth" +
                        "er 1-n collections that individual line items should be deleted from if they" +
                        " are absent in the update. Valid entries include: EstimateLineItems.\' />");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwis" +
                        "e specified, each output item will be a transaction.\' default=\'transaction\' va" +
                        "lues=\'transaction,lineitem,linkedtxn\'/>");
             info.Append(this.GetInEstimateInfo()); 
             info.Append(QBBase.InCustomField); 
             info.Append(EstimateBase.OutEstimateInfo);
             info.Append("</rsb:info>");
         
            string result = info.ToString();
            return result;
        }
        /// <summary>
        /// Loads the estimate by ID. If customername (or else customerid) is given, the new
        /// customer's addresses become the base. Otherwise the estimate's current addresses are
        /// used. Address inputs are then merged over that base.
        /// </summary>
        internal void ApplyEstimateChanges(RSBContext ctx, EEstimate estimate)
        {
            // This customer object gets its own connection, which is opened even when neither
            // customername nor customerid is given.
            ECustomer customer = new ECustomer();
            try
            {
                this.OpenQBConnection(ctx, customer);

                string billingAddress, shippingAddress;
                // A missing id throws immediately, and the finally block below still closes the
                // customer connection.
                bool missing = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!missing)
                {
                    estimate.WriteIK(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter Estimate ID.");
                }

                // customername is checked first; a customerid on its own names the new customer
                // the same way.
                missing = StringHelper.IsNullOrEmpty(ctx.GetInput("customername"));
                if (!missing)
                {
                    // The same customername string goes to WriteIa on the estimate and to mf on
                    // the customer.
                    estimate.WriteIa(ctx.GetInput("customername"));
                    customer.mf(ctx.GetInput("customername"));
                    billingAddress = customer.Pz();
                    shippingAddress = customer.hK();
                }
                else if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customerid")))
                {
                    // ProcessIR is called here with a "Key=value" string and below with a bare key
                    // whose result is kept. For a customerid of 42, the argument here is
                    // "CustomerId=42".
                    estimate.ProcessIR("CustomerId=" + ctx.GetInput("customerid"));
                    customer.mR(ctx.GetInput("customerid"));
                    billingAddress = customer.Pz();
                    shippingAddress = customer.hK();
                }
                else
                {
                    // In this branch the customer object, though connected, is never used.
                    billingAddress = estimate.GetBillingAddress();
                    shippingAddress = estimate.ProcessIR("ShippingAddress");
                }

                // Whichever branch ran, both addresses are written back before GetOtherData and
                // GetItemData copy the remaining inputs. A shipping result of X is sent as
                // "ShippingAddress=X".
                estimate.WriteIc(this.InputAddress(ctx, "billing", billingAddress));
                estimate.ProcessIR("ShippingAddress=" + this.InputAddress(ctx, "shipping", shippingAddress));

                this.GetOtherData(ctx,estimate);

                this.GetItemData(ctx, estimate);

                this.LogRequest(ctx, estimate);

                // Apply runs after logging, so if it throws, custom fields and the push are
                // skipped.
                estimate.Apply();

                this.UpdateCustomFields(ctx, estimate);

                this.PushEstimate(ctx, estimate);
            }
            finally
            {
                // This closes only the customer connection, and the estimate's connection is
                // closed by Exec.
                this.CloseQBConnection(ctx, customer);
            }           
        }

        /// <summary>
        /// Returns the constant 1, like the other update operations.
        /// </summary>
        protected internal override int GetJobType()
        {
            int jobType = 1;
            return jobType;
        }

        #endregion
        private static string OperationName = "updateestimate";
    }
}

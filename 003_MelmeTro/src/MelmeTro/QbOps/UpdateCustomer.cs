/*
 * Updates an existing customer. Exec opens a connection for one ECustomer and calls
 * ApplyCustomerChanges. That method requires an id and passes it to mR, captures two address
 * strings from the customer, and copies the general, ship-to and notes inputs. It then writes the
 * InputAddress results for billing and shipping, logs, calls ht, applies custom fields and pushes
 * the output. Both methods wrap exceptions in ProviderException, so a failure inside
 * ApplyCustomerChanges reaches the caller wrapped twice. Exec's finally closes the customer's
 * connection, while ApplyCustomerChanges closes a separate EQBObject in its own finally.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update Customer in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateCustomer: CustomerBase, RSBOperation
    {
        #region IRSBOperation Members
        
        public void Exec(RSBContext ctx)
        {
            ECustomer customer = new ECustomer();

            try
            {
                // The connection must be open before ApplyCustomerChanges runs, because that
                // method does not open one for customer.
                this.OpenQBConnection(ctx, customer);

                this.ApplyCustomerChanges(ctx,customer);              
            }
            catch (Exception ex)
            {
                // This wraps the ProviderException already thrown by ApplyCustomerChanges, giving
                // a second layer.
                throw new ProviderException(ex);
            }
            finally
            {             
                this.CloseQBConnection(ctx, customer);
            }

        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();

            info.Append("<rsb:info                   desc=\'Updates a Customer in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id              desc=\'The customer ID. The customer must exist in QuickB" +
                     "ooks Customer list.\' required=true/>");
            info.Append("<input name=\'includejobs\'   desc=\'Whether or not to include jobs among the resul" +
                     "ts.\' values=\'FALSE,TRUE\' />");
            info.Append("<input name=editsequence    desc=\'Quickbooks assigned value used for versioning. If " +
                     "set, the request will only be accepted if the editsequence is current, preve" +
                     "nting the op from overwriting data entered by another user since the editse" +
                     "quence was last obtained. If not set, changes entered here will overwrite a" +
                     "ny conflicting data.\' required=false/>");
            info.Append("<input name=name            desc=\'The name of the customer.\' />"); 
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-n" +
                      " collections that individual line items should be deleted from if they are absen" +
                      "t in the update. Valid entries include: CustomerShippingAddresses.\' />"); 
            info.Append("<input name=\'outputitem\'    desc=\'The type of item to output. Unless otherwise speci" +
                      "fied, each output item will be an entity.\' default=\'entity\' values=\'entity,shipto" +
                      ",note\'/>");
             info.Append(this.InCustInfo()); 
             info.Append(QBBase.InCustomField); 
             info.Append(CustomerBase.OutCustInfo);
             info.Append("</rsb:info>"); 
            
             string result = info.ToString();
            return result;
        }


        private void ApplyCustomerChanges(RSBContext ctx, ECustomer customer)
        {
            // qbObject is created here only to be handed to CloseQBConnection in the finally block
            // below, and the customer object itself is closed by Exec.
            EQBObject qbObject = new EQBObject();
            try
            {
                string billingAddress; string shippingAddress;

                string id = ctx.GetInput("id");
                // A null or empty id throws before anything is copied onto customer.
                bool hasId = !StringHelper.IsNullOrEmpty(id);
                if (!hasId)
                {
                    throw new ProviderException("Please enter the ID of the Customer you want to update.");
                }

                // The id is read from ctx again rather than taken from the local id. Both reads
                // return the same input.
                customer.mR(ctx.GetInput("id"));
                // Both strings are captured after mR and before GetData, GetShipToAddr and
                // GetNotesAggregate run, so none of this request's inputs has been copied onto
                // customer when they are read.
                billingAddress = customer.Pz();
                shippingAddress = customer.hK();

                this.GetData(ctx,customer);

                this.GetShipToAddr(ctx,customer);

                this.GetNotesAggregate(ctx,customer);
                        
                // InputAddress receives the "billing" or "shipping" prefix together with the
                // matching captured string, and its results go to ux and hx only after the other
                // inputs have been copied.
                customer.ux(this.InputAddress(ctx, "billing", billingAddress));
                customer.hx(this.InputAddress(ctx, "shipping", shippingAddress));

                this.LogRequest(ctx,customer);

                // ht runs between logging and custom fields, so a failure here skips
                // UpdateCustomFields and PushCustomer.
                customer.ht();

                this.UpdateCustomFields(ctx,customer);

                this.PushCustomer(ctx,customer);
            }
            catch (Exception ex)
            {
                // This first wrap is wrapped again by Exec's catch.
                throw new ProviderException(ex);
            }
            finally
            {
                // This closes qbObject, not customer, and the customer's connection stays open
                // until Exec's finally runs.
                this.CloseQBConnection(ctx,qbObject);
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
    }
}

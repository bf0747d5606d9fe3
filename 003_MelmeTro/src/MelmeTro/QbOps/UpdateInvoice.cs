/*
 * Updates an existing invoice, optionally moving it to another customer. Exec opens a connection
 * for one EInvoice and calls ApplyInvoiceChanges. That method opens a second connection for an
 * ECustomer, selects the invoice by id, and picks two address strings from the new customer or
 * from the invoice itself. It then writes the InputAddress results and copies header and item
 * data. Finally it logs, saves, applies custom fields and pushes the output. Exec wraps failures
 * in ProviderException, except one recognised IsTaxIncluded message that makes it return quietly.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update Invoice in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateInvoice : InvoiceBase, RSBOperation
    {
        #region RSBOperation Members

        public void Exec(RSBContext ctx)
        {
            EInvoice Invoice = new EInvoice();

            try
            {
                this.OpenQBConnection(ctx, Invoice);

               

                 // ApplyInvoiceChanges relies on this connection being open, and it closes only
                 // its own customer connection.
                 this.ApplyInvoiceChanges(ctx,Invoice);
            }
            catch (Exception ex)
            {
                // When an exception's message contains this exact text, Exec returns normally with
                // no exception, and the finally block still closes the connection. PushInvoice is
                // the last step of ApplyInvoiceChanges, so if the exception came from an earlier
                // step, nothing was pushed.
                if (ex.Message.Contains("The field \"IsTaxIncluded\" is not supported by this implementation."))
                    return;

                throw new ProviderException(ex);
            }
            finally
            {
                this.CloseQBConnection(ctx, Invoice);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();

            info.Append("<rsb:info               desc=\'Updates an Invoice in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id          desc=\'The invoice ID. The invoice must exist in QuickBook" +
                    "s.\' required=true/>");
            info.Append("<input name=customername  desc=\'New customer name this invoice is to be recorded" +
                    " under. Customer must exist in QuickBooks (in Customer list).\'/>");
            info.Append("<input name=customerid  desc=\'New customer id this invoice is to be recorded under" +
                    ". Customer must exist in QuickBooks (in Customer list).\'/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or oth" +
                        "er 1-n collections that individual line items should be deleted from if they" +
                        " are absent in the update. Valid entries include: InvoiceLineItems.\' />");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwis" +
                        "e specified, each output item will be a transaction.\' default=\'transaction\' va" +
                        "lues=\'transaction,lineitem,linkedtxn\'/>");
            info.Append(this.GetInItemLineInfo());
             info.Append(QBBase.InCustomField); 
             info.Append(InvoiceBase.OutInvoiceInfo);
            info.Append("</rsb:info>");
            
            string result = info.ToString();

            return result;
        }
        /// <summary>
        /// Precondition: invoice's connection must already be open. This method adds and closes a
        /// connection for a customer lookup only.
        /// </summary>
        private void ApplyInvoiceChanges(RSBContext ctx, EInvoice invoice)
        {
            // The customer connection is opened even when no customer input is supplied.
            ECustomer customer = new ECustomer();
            try
            {
                this.OpenQBConnection(ctx, customer);

                string billingAddress, shippingAddress;
                bool missing = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!missing)
                {
                    invoice.ApplyTemplate(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Invoice you want to update.");
                }

                // missing is true only when both customer inputs are empty. When both are given,
                // customername wins and customerid is ignored: with customername "A" and
                // customerid "7", only mf("A") and SetBuyerName("A") run.
                missing = StringHelper.IsNullOrEmpty(ctx.GetInput("customername")) && StringHelper.IsNullOrEmpty(ctx.GetInput("customerid"));
                if (!missing)
                {
                    missing = StringHelper.IsNullOrEmpty(ctx.GetInput("customername"));
                    if (!missing)
                    {
                        customer.mf(ctx.GetInput("customername"));
                        invoice.SetBuyerName(ctx.GetInput("customername"));
                    }
                    else
                    {
                        customer.mR(ctx.GetInput("customerid"));
                        // The customerid string is passed to SetNote as it stands.
                        invoice.SetNote(ctx.GetInput("customerid"));
                    }
                    // Both customer branches read the two strings from customer after the lookup
                    // call, so they share this code.
                    billingAddress = customer.Pz();
                    shippingAddress = customer.hK();
                }
                else
                {
                    // With no customer input, the strings read from the invoice through
                    // GetCurrency and GetLocale are what InputAddress receives below.
                    billingAddress = invoice.GetCurrency();
                    shippingAddress = invoice.GetLocale();
                }

                // The template is optional, and only a non-empty value reaches SetProfile.
                missing = StringHelper.IsNullOrEmpty(ctx.GetInput("template"));
                if (!missing)
                {
                    invoice.SetProfile(ctx.GetInput("template"));
                } 
                // SetCurrency and SetLocale receive the InputAddress results, pairing with the
                // GetCurrency and GetLocale reads above.
                invoice.SetCurrency(this.InputAddress(ctx, "billing", billingAddress));
                invoice.SetLocale(this.InputAddress(ctx, "shipping", shippingAddress));

                this.GetOtherData(ctx, invoice);

                this.GetItemData(ctx, invoice);

                this.LogRequest(ctx, invoice);

                // SaveInvoice runs after logging, so a failure here skips custom fields and the
                // push.
                invoice.SaveInvoice();

                this.UpdateCustomFields(ctx, invoice);

                this.PushInvoice(ctx, invoice);

            }
            finally
            {
                // Only the customer connection is closed here, and the invoice's connection is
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
        private static string OperationName = "updateinvoice";
    }
}

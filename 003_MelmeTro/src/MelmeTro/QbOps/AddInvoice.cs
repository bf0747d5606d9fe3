/*
 * Adds an invoice through a QuickBooks connection. Exec opens a connection for an invoice object,
 * hands it to ExecInvoice, wraps any exception in a ProviderException and closes the connection in
 * a finally block. ExecInvoice opens a second connection for a customer object and selects the
 * customer by name or id. It then fills the invoice from the inputs and either writes the full
 * request to a file or applies, updates and pushes the invoice. Info returns the operation's
 * description markup of inputs and outputs.
 */
using System;
using nsoftware.InQB;
using QbXml.Transactions;
using MelmeTro;

namespace MelmeTro.QbOps
{
    public class AddInvoice : InvoiceBase, RSBOperation
    {

        static private string cmdName = "addinvoice";

        #region RSBOperation Members

        /// <summary>
        /// Every exception from opening or executing is wrapped, so callers only see
        /// ProviderException, including a ProviderException thrown by ExecInvoice, which is wrapped
        /// a second time.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            EInvoice invoice = new EInvoice();
            try
            {
                OpenQBConnection(ctx, invoice);

                ExecInvoice(ctx, invoice);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                // Runs on success and on failure, including when OpenQBConnection itself threw.
                CloseQBConnection(ctx, invoice);
            }

        }

        public string Info()
        {
            // Fragments are appended in order, and the closing rsb:info tag has to stay last.
            InfoBuilder buf = new InfoBuilder();

            buf.Append("<rsb:info               desc='Adds an Invoice in QuickBooks.'>");
            buf.Append(NS);
            buf.Append(QBBasic);
            buf.Append(InWriteToFile);


            buf.Append("<input name=customername  desc='Customer name this invoice is to be recorded under. Customer must exist in QuickBooks (in Customer list). Either customer or customerid must be specified.'/>");
            buf.Append("<input name=customerid  desc='Customer id this invoice is to be recorded under. Customer must exist in QuickBooks (in Customer list). Either customer or customerid must be specified.'/>");
            buf.Append("<input name=referencenumber   desc='Reference number.'/>");

            buf.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");

            buf.Append(GetInItemLineInfo());
            buf.Append(InCustomField);
            buf.Append(OutInvoiceInfo);

            buf.Append("</rsb:info>");
            return buf.ToString();
        }

        #endregion

        /// <summary>
        /// The customer connection stays open for the whole method and is closed in its own
        /// finally, before Exec closes the invoice connection.
        /// </summary>
        void ExecInvoice(RSBContext ctx, EInvoice invoice)
        {
            ECustomer customer = new ECustomer();
            try
            {
                OpenQBConnection(ctx, customer);


                string customerName = ctx.GetInput("customername");
                string customerId = ctx.GetInput("customerid");

                // Either input is enough, and the error text names only the customer name even
                // though the id would also satisfy the check.
                if (!IsPresent(customerName) && !IsPresent(customerId))
                {
                    throw new ProviderException("Customer name is missing.");
                }

                // If both inputs are given, the name wins and the id is ignored; for example,
                // customername=A with customerid=7 filters the customer by A.
                if (IsPresent(customerName))
                {
                    customer.SetCustomerFilterName(customerName);
                    invoice.SetBuyerName(customerName);
                }
                else
                {
                    customer.SetCustomerFilterId(customerId);
                    invoice.SetNote(customerId);
                }

                invoice.SetCurrency(this.InputAddress(ctx, "billing", customer.GetAddressBilling()));
                invoice.SetLocale(this.InputAddress(ctx, "shipping", customer.GetAddressShipping()));


                // The template input is optional; it is applied only when non-empty.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("template")))
                {
                    invoice.SetProfile(ctx.GetInput("template"));
                }

                GetOtherData(ctx, invoice);

                GetItemData(ctx, invoice);

                LogRequest(ctx, invoice);

                // Any non-empty writetofile value writes the request text to a file instead, and
                // ApplyChanges, UpdateCustomFields and PushInvoice are then not called.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
                {
                    invoice.TransformText("FullRequest=True");
                    WriteToFile(ctx, invoice.GetSignature());
                }
                else
                {
                    // ApplyChanges comes before UpdateCustomFields and PushInvoice in this branch.
                    invoice.ApplyChanges();

                    UpdateCustomFields(ctx, invoice);

                    PushInvoice(ctx, invoice);
                }
            }
            finally
            {
                CloseQBConnection(ctx, customer);
            }

        }
        /// <summary>
        /// Always returns 0.
        /// </summary>
        protected internal override int GetJobType()
        {
            int jobType = 0;
            return jobType;
        }


    }
}

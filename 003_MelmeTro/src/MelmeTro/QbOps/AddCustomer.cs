/*
 * Adds one customer record. Exec opens a connection on a new ECustomer, and _AddCustomer copies
 * the request inputs onto it and then either sends it or writes the request text to a file. The
 * connection is closed whether or not that succeeds. Info returns the descriptor of accepted
 * inputs and outputs, assembled from CustomerBase and QBBase fragments.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class AddCustomer : CustomerBase, RSBOperation
    {
        private static string opName = "addcustomer";

        /// <summary>
        /// Any exception from opening or adding leaves here wrapped in a new ProviderException,
        /// including a ProviderException already raised inside _AddCustomer; the finally block
        /// still runs CloseQBConnection.
        /// </summary>
        public void Exec(RSBContext ctx)
        {
            nsoftware.InQB.ECustomer customer = new nsoftware.InQB.ECustomer();

            try
            {
                OpenQBConnection(ctx, customer);
                _AddCustomer(ctx, customer);
            }
            catch (Exception e)
            {
                throw new ProviderException(e);
            }
            finally
            {

                CloseQBConnection(ctx, customer);
            }
        }

        public string Info()
        {
            StringBuilder s = new StringBuilder();

            s.Append("<rsb:info                   desc='Adds a Customer in QuickBooks.'>");
            s.Append(QBBase.NS);
            s.Append(QBBase.QBBasic);
            s.Append(QBBase.InWriteToFile);

            s.Append("<input name=name            desc='The name of the customer.' required=true/>");
            s.Append("<input name='outputitem'    desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,shipto,note'/>");

            s.Append(InCustInfo());
            s.Append(QBBase.InCustomField);
            s.Append(OutCustInfo);

            s.Append("</rsb:info>");

            String info = s.ToString();
            return info;
        }

        private void _AddCustomer(RSBContext ctx, nsoftware.InQB.ECustomer customer)
        {
            try
            {
                // The name is the only input checked here; an empty or absent name stops the add
                // before anything is copied or sent.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
                {
                    throw new ProviderException("Customer name is missing.");
                }
                customer.setName(ctx.GetInput("name"));

                GetData(ctx, customer);

                GetShipToAddr(ctx, customer);

                GetNotesAggregate(ctx, customer);

                // Billing and shipping addresses are each built by InputAddress from the inputs
                // under that prefix.
                customer.setBillAddrAggregate(InputAddress(ctx, "billing", ""));
                customer.setShipAddrAggregate(InputAddress(ctx, "shipping", ""));

                LogRequest(ctx, customer);

                // With writetofile empty, migrateOut runs first and custom fields and output
                // follow it; otherwise only the full request text is written to the file and no
                // output rows are pushed.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
                {
                    customer.migrateOut();
                    UpdateCustomFields(ctx, customer);
                    PushCustomer(ctx, customer);
                }
                else
                {
                    customer.config("FullRequest=True");
                    WriteToFile(ctx, customer.getFullRequest());
                }
            }
            catch (Exception e)
            {
                throw new ProviderException(e);
            }
        }

        /// <summary>
        /// Fixed at 0 for every call of this operation.
        /// </summary>
        protected internal override int GetJobType()
        {
            int job_type = 0;
            return job_type;
        }
    }
}

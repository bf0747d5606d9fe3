/*
 * Updates an existing QuickBooks account, identified by the id input, and pushes the resulting
 * account data. The steps run in a fixed order: check the qbXML version, open the connection,
 * require the id, fill the account from the inputs, log the request, then call Open and push. Any
 * failure is rethrown as a ProviderException, and the connection is closed on every path.
 */
using System;
using System.Text;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class UpdateAccount : AccountBase, RSBOperation
    {
        private static string sOpName = "updateaccount";

        public void Exec(RSBContext ctx)
        {
            nsoftware.InQB.EAccount acct = new EAccount();

            try
            {
                String qbXml = ctx.GetInput(QBinput.qbxmlversion);                
                // The version check runs before any connection is opened, so an unsupported
                // version fails without connecting.
                EnsureQbXmlVer(qbXml, 6.0);

                OpenQBConnection(ctx, acct);
                
                if (!String.IsNullOrEmpty(ctx.GetInput(QBinput.id)))
                {
                    // The id input is passed to SetStatus on the account object.
                    acct.SetStatus(ctx.GetInput(QBinput.id));
                }
                else
                {
                    // A missing id throws after the connection has opened; the catch wraps the
                    // error and the finally block still closes the connection.
                    throw new ProviderException("Please enter the ID of the Account you want to update.");
                }
                
                // GetData copies the update inputs onto the account before the request is logged
                // and sent.
                GetData(ctx, acct);
                
                LogRequest(ctx, acct);
                acct.Open();

                PushAccount(ctx, acct);
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
            finally
            {
                // Runs on success and on error alike, so the account's connection is never left
                // open.
                CloseQBConnection(ctx, acct);
            }

        }

        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                  desc='Updates an Account in QuickBooks. Only works with versions which support QB XML 6.0 or higher. Not supported when using QuickBooks Online Edition.'>");
            info.Append(NS);
            info.Append(CONN);
            info.Append(InLogFile);
            
            info.Append("<input name=qbxmlversion   desc='The version of QBXML used.  It is recommended that you set the QBXMLVersion property to correspond to the version of QuickBooks you are interacting with. The default value is 6.0.'  def='6.0' />");
            info.Append("<input name=id      \t\t    desc='The account ID.' required='true' />");
            info.Append(InAccountInfo);
            info.Append(OutAccountInfo);
            info.Append("</rsb:info>");

            return info.ToString();
        }

        /// <summary>
        /// Overrides the job type with a fixed value of 1.
        /// </summary>
        protected internal override int GetJobType()
        {
            int retval = 1;
            return retval;
        }
    }
}

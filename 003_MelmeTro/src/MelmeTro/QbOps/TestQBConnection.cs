/*
 * Checks that a QuickBooks connection can be opened, pushing a single success=true row when it
 * can. When opening fails, known timeout, refused and 401 messages are turned into plainer
 * ProviderExceptions, and any other error is wrapped as it is.
 */
using System;
using System.Text;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    public class TestQBConnection : QBBase, RSBOperation
    {
        #region RSBOperation Members
        private static string sOpName = "testqbconnection";
        public void Exec(RSBContext ctx)
        {
            // The object is created outside the try so the finally block can call Save on it
            // whatever happens.
            nsoftware.InQB.EQBObject qbo = new nsoftware.InQB.EQBObject();
            try
            {
                String cs = ctx.GetInput(QBinput.conn);
                if (String.IsNullOrEmpty(cs) == false)
                {
                    // A connection string is applied only when one is supplied; otherwise the
                    // object keeps its defaults.
                    qbo.SetCode(cs);
                }

                // Opening the connection is the whole test; a failure here goes to the catch, and
                // reaching the next line means success.
                OpenQBConnection(ctx, qbo);

                ctx.SetOutput("success", "true");
                ctx.PushItem();
                
                return;
            }
            catch (Exception ex1)
            {
                Exception e = ex1;
                string msg = e.Message;

                // code to transform the exceptions

                if (msg.IndexOf("Connection timed out: connect") >= 0 ||
                    msg.IndexOf("Connection failed: A connection attempt failed because the connected party did not properly respond after a period of time") >= 0)
                {
                    // Matches timeout messages by substring, covering two different wordings of a
                    // connection timeout.
                    throw new ProviderException("Could not connect to the remote machine. Please check the specified URL, the firewall configuration, and the remote machine.");
                }
                if (msg.IndexOf("Connection refused: connect") >= 0 ||
                    msg.IndexOf("Connection failed: No connection could be made because the target machine actively refused it") >= 0)
                {
                    // Matches the two wordings of a refused connection.
                    throw new ProviderException("Could not connect to the Remote Connector. Please make sure the Remote Connector is configured and running, and the connection string is correct.");
                }
                if (msg.IndexOf("401 Authorization Required") >= 0)
                {
                    throw new ProviderException("Authorization failed. Please specify the correct User and Password.");
                }
                // Any message not matched above is wrapped as it is.
                throw new ProviderException(e);
            }
            finally
            {
                try
                {
                    // Save runs on both success and failure, and any exception it throws is
                    // discarded so it cannot mask the test's result.
                    qbo.Save();
                }
                catch (Exception ex2)
                {
                    Exception e = ex2;
                }
            }

        }

        public String Info()
        {
            StringBuilder info = new StringBuilder();

            info.Append("<rsb:info                        desc='Test and verify the QuickBooks connection.'>");
            info.Append(NS);
            info.Append(CONN);
            info.Append("<output name=success             desc='Whether test success or not.'/>");
            info.Append("</rsb:info>");
            return info.ToString();
        }
        #endregion
    }

}

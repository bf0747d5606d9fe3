/*
 * Updates an existing check. Exec opens a connection for one ECheck, rejects a null or empty id,
 * and hands the id to SetLicenseKey. It then copies inputs through GetData, logs, calls
 * ClearErrors, applies custom fields and pushes the result, and closes the connection in a finally
 * block. There is no catch block, so exceptions reach the caller with their original type. Info
 * describes the inputs, including expense-line and item-line fragments, and the matching outputs.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
    /// <summary>
    /// The operation class will update Check in QuickBooks financial software,the <see cref="RSBContext"/>.
    /// </summary>
    public class UpdateCheck: CheckBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            ECheck check = new ECheck();

            try
            {
                string qbxmlver = ctx.GetInput("qbxmlversion");
                // The version is checked before connecting, so a version failure never opens a
                // connection.
                this.EnsureQbXmlVer(qbxmlver, 6.0);

                this.OpenQBConnection(ctx, check);

                string checkId = ctx.GetInput("id");
                // Only null and the exact empty string are rejected. For example, "" fails this
                // test, but an id of a single space passes and is handed on.
                bool f = checkId != null && !checkId.Equals("");
                if (!f)
                {
                    throw new ProviderException("You must specify the id of the Bill to update.");
                }
                // The id is handed over before GetData, LogRequest and ClearErrors run on the same
                // object.
                check.SetLicenseKey(checkId);

                this.GetData(ctx,check);

                this.LogRequest(ctx, check);

                // If this call throws, UpdateCustomFields and PushCheck are skipped.
                check.ClearErrors();

                this.UpdateCustomFields(ctx, check);

                this.PushCheck(ctx,check);
            }
            finally
            {
                // With no catch clause, the finally block still closes the connection, and the
                // exception propagates unchanged.
                this.CloseQBConnection(ctx,check);
            }




        }

        public string Info()
        {
         
            InfoBuilder info = new InfoBuilder();
            
            info.Append("<rsb:info                    desc=\'Updates a Check in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.CONN + QBBase.InLogFile);
            // The default of 6.0 declared here matches the 6.0 passed to EnsureQbXmlVer in Exec.
            info.Append("<input name=qbxmlversion     desc=\'The version of QBXML used.  It is recommended that" +
                " you set the QBXMLVersion property to correspond to the version of QuickBooks" +
                " you are interacting with. The default value is 6.0.\'  def=\'6.0\' />");
            info.Append("<input name=id               desc=\'The Check ID. The Check must exist in QuickBooks.\' requ" +
                    "ired=true/>");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless otherwise" +
                    " specified, each output item will be a transaction.\' default=\'transaction\' va" +
                    "lues=\'transaction,lineitem,expenseitem\'/>");
            info.Append("<input name=deleteabsentlines     desc=\'A comma separated list of line item or other 1-n" +
                    " collections that individual line items should be deleted from if they are absen" +
                    "t in the update. Valid entries include: CheckLineItems, CheckExpenseItems.\' />");
             // Input fragments come from instance methods of CheckBase, and the output fragments
             // that follow come from its static fields, in the same expense-then-item order.
             info.Append(this.GetInCheckInfo()); 
             info.Append(QBBase.InCustomField); 
             info.Append(this.GetInExpenseLineInfo()); 
             info.Append(this.GetInItemLineInfo());
             info.Append(CheckBase.OutCheckInfo);
             info.Append(CheckBase.OutExpenseLineInfo);
             info.Append(CheckBase.OutItemLineInfo);
             info.Append("</rsb:info>");
            
             string result = info.ToString();
            return result;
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

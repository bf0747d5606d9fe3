/*
 * Updates an existing employee. Exec opens a connection for one EEmployee, requires an id and
 * passes it to SetLocale. It then copies inputs, logs, calls ProcessEmployee, applies custom
 * fields and pushes the output. Every exception is wrapped in ProviderException, and the
 * connection is closed in a finally block. Info lists the inputs, including an outputitem choice
 * of entity or earnings.
 */
using System;

using MelmeTro;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    ///The operation class will update Employee in QuickBooks,the  <see cref="RSBContext"/>
    /// </summary>
    public class UpdateEmployee : EmployeeBase, RSBOperation
    {
        #region IRSBOperation Members

        public void Exec(RSBContext ctx)
        {
            EEmployee Employee = new EEmployee();

            try
            {
                // There is no QBXML version check, so connecting is the first step.
                this.OpenQBConnection(ctx, Employee);

                // f is true when the id is missing, and then the method throws before copying any
                // input.
                bool f = StringHelper.IsNullOrEmpty(ctx.GetInput("id"));
                if (!f)
                {
                    Employee.SetLocale(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the Employee you want to update.");
                }

                GetData(ctx, Employee);

                LogRequest(ctx, Employee);

                // ProcessEmployee runs after logging, so a failure here skips custom fields and
                // the push.
                Employee.ProcessEmployee();
                
                UpdateCustomFields(ctx, Employee);

                PushEmployee(ctx, Employee);

            }
            catch (Exception ex)
            {
                // The missing-id ProviderException is caught here too and wrapped again.
                throw new ProviderException(ex);
            }
            finally
            {                
                this.CloseQBConnection(ctx, Employee);
            }
        }

        public string Info()
        {
            InfoBuilder info = new InfoBuilder();

            info.Append("<rsb:info            desc=\'Updates a Employee in QuickBooks.\'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append("<input name=id       desc=\'The Employee ID. The employee must exist in Quick" +
                        "Books Employee list.\' required=true/>");
            info.Append("<input name=\'outputitem\'         desc=\'The type of item to output. Unless othe" +
                        "rwise specified, each output item will be an entity.\' default=\'entity\' values" +
                        "=\'entity,earnings\'/>");
             info.Append(GetInEmplInfo()); 
            info.Append(QBBase.InCustomField);
            info.Append(EmployeeBase.OutEmplInfo);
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
        private static string OperationName = "updateemployee";
    }
}

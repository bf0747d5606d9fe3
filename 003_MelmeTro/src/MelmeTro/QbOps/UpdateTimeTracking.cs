/*
 * Updates an existing time-tracking entry. Exec opens a connection and sets the entry's ref id,
 * throwing if the id is missing. It reads the remaining inputs through GetData, logs the request,
 * calls doRequest, applies custom fields and pushes the entry. Exceptions are wrapped in
 * ProviderException, and the connection is closed in finally.
 */
using System;
using System.Web;
using nsoftware.InQB;
using QbXml.Transactions;


namespace MelmeTro.QbOps
{
	public class UpdateTimeTracking : TimeTrackingBase, MIRORELOperation
	{
		private static String inputName = "updatetimetracking";



		public void Exec(MIRORELContext ctx) 
		{
            ETimeTracking timetracking = new ETimeTracking();
			try 
			{
                OpenQBConnection(ctx, timetracking);
				// set up any inputs specific to UpdateTimeTracking request

                // required params

                if (!String.IsNullOrEmpty(ctx.GetInput("id")))
                {
                    // The ref id must be set before GetData, so every later step works on the
                    // entry that id names. A missing or empty id stops the call before GetData
                    // runs.
                    timetracking.setRefId(ctx.GetInput("id"));
                }
                else
                {
                    throw new ProviderException("Please enter the ID of the TimeTracking you want to update.");
                }

				GetData(ctx, timetracking);

                LogRequest(ctx, timetracking);

                // The order is logging first, then doRequest, then custom fields and the push, as
                // in the other ref-id based updates.
                timetracking.doRequest();

                UpdateCustomFields(ctx, timetracking);

                PushTimeTracking(ctx, timetracking);
			}
			catch(Exception ex) 
			{
				throw new ProviderException(ex);
			}
			finally 
			{
                CloseQBConnection(ctx, timetracking);
			}
		}

        /// <summary>
        /// Besides the shared QBBasic and InTimeInfo fragments, the descriptor declares duration
        /// and transactiondate directly, along with their expected text formats.
        /// </summary>
        public String Info()
        {
            System.Text.StringBuilder info = new System.Text.StringBuilder();

            info.Append("<mirorel:info                      desc='Updates a TimeTracking in QuickBooks.'>");
            info.Append(NS);
            info.Append(QBBasic);
            info.Append("<input name=id                 desc='The TimeTracking ID. The TimeTracking must exist in QuickBooks TimeTracking list.' required=true/>");
            info.Append("<input name='duration'         desc='The duration of time being tracked.Time is represented in hours followed by minutes, with the character \":\" (colon) separating them. For instance, two hours and thirty minutes is represented as \"2:30\".' />");
            info.Append("<input name='transactiondate'  desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02. When getting the value of a date property, the date will always be in this format.' />");
            info.Append(InTimeInfo);
            info.Append(InCustomField);
            info.Append(TimeTrackingBase.OutTimeInfo);
            info.Append("</mirorel:info>");
            
            return info.ToString();

        }

		protected internal override int GetJobType()
		{
			return 0x00000001;
		}
	}
}

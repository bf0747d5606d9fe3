/*
 * Adds one time tracking record. Exec opens the library connection, and DoExec fills the record
 * from the inputs through the base GetData and logs the request. It then either sends the add,
 * applies custom fields and pushes the result, or writes the request to a file when writetofile is
 * given.
 */
using System;
using MelmeTro.Core;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
  public class AddTimeTracking : TimeTrackingBase, RSBOperation
  {
    /// <summary>
    /// The connection is closed in finally on every path. Any failure, including a
    /// ProviderException from DoExec, is rethrown wrapped in a new ProviderException.
    /// </summary>
    public void Exec(RSBContext ctx)
    {
      ETimeTracking tracking = new ETimeTracking();

      try
      {
        OpenQBConnection(ctx, tracking);
        DoExec(ctx, tracking);
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
      finally
      {
        CloseQBConnection(ctx, tracking);
      }
    }

    public string Info()
    {
      InfoBuilder sb = new InfoBuilder();

      sb.Append("<rsb:info");
      sb.Append("                   desc='Adds a TimeTracking record to QuickBooks.'>");

      sb.Append(NS);
      sb.Append(QBBasic);
      sb.Append(InWriteToFile);

      sb.Append("<input name='duration'             desc='The duration of time being tracked. Time is represented in hours followed by minutes, with the character \":\" (colon) separating them. For instance, two hours and thirty minutes is represented as \"2:30\".' required='true' />");
      sb.Append("<input name='date'                 desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02. When getting the value of a date property, the date will always be in this format.' />");

      sb.Append(InTimeInfo);
      sb.Append(InCustomField);
      sb.Append(OutTimeInfo);

      sb.Append("</rsb:info>");

      return sb.ToString();
    }

    private void DoExec(RSBContext ctx, ETimeTracking timeTracking)
    {
      try
      {
        GetData(ctx, timeTracking);
        LogRequest(ctx, timeTracking);

        if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
        {
          timeTracking.doAdd();
          UpdateCustomFields(ctx, timeTracking);
          PushTimeTracking(ctx, timeTracking);
        }
        else
        {
          // On this path nothing is sent to QuickBooks and no output item is pushed.
          timeTracking.config("FullRequest=True");
          WriteToFile(ctx, timeTracking.getRequest());
        }
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
    }

    /// <summary>
    /// Returning 0 makes the base LogRequest label the logged entry as an Add request and include
    /// the request body.
    /// </summary>
    protected internal override int GetJobType()
    {
      int jt = 0;

      return jt;
    }

    private static string sOperationId = "addtimetracking";
  }
}

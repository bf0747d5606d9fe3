/*
 * Shared support for time tracking operations: input and output descriptors used to build
 * operation metadata, copying of context inputs onto an ETimeTracking, custom field updates,
 * output of the record as one item, and request and response logging to an optional file. The add
 * operation calls GetData, then LogRequest, and after the send calls UpdateCustomFields and
 * PushTimeTracking; PushTimeTracking logs the response itself. The billable status travels as a
 * name in inputs and outputs and as one of four integer codes on the record.
 */
using System;
using MelmeTro.Core;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
  public class TimeTrackingBase : QBBase
  {
    /// <summary>
    /// Input descriptors spliced into an operation's info string. The names must match the keys
    /// GetData reads, including the mixed-case customerId.
    /// </summary>
    public static string InTimeInfo = "<input name='billablestatus'           desc='The billing status of this line item. If the billing status is empty (that is, if no billing status appears in QuickBooks), then no BillableStatus value will be returned.' value='bsEmpty,bsBillable,bsNotBillable,bsHasBeenBilled' />" +
    "<input name='customername'             desc='The Customer property indicates the Customer who has purchased goods or services from the company. Either CustomerId or CustomerName is required if BillableStatus is not bsNotBillable.' />" +
    "<input name='customerId'               desc='The Customer property indicates the Customer who has purchased goods or services from the company. Either CustomerId or CustomerName is required if BillableStatus is not bsNotBillable.' />" +
    "<input name='employeeid'               desc='A reference to the employee or subcontractor whose time is being tracked. The person is typically an Employee but may be a Vendor or an \"Other Name\" as well. Name/Id Reference Properties. Either EmployeeId or EmployeeName is required.' />" +
    "<input name='employeename'             desc='A reference to the employee or subcontractor whose time is being tracked. The person is typically an Employee but may be a Vendor or an \"Other Name\" as well. Name/Id Reference Properties. Either EmployeeId or EmployeeName is required.' />" +
    "<input name='notes'                    desc='Notes about this transaction.' />" +
    "<input name='class'                    desc='A reference to the class of transaction.'/>" +
    "<input name='classid'                  desc='A reference to the class of transaction.'/>" +
    "<input name='payrollwageitemid'        desc='A payment scheme, such as \"Regular Pay\", \"Overtime Pay\", etc. This property may only be specified if (1) Employee in fact refers to an employee, and not a vendor or subcontractor, and (2) the \"Use time data to create paychecks\" option is selected for this employee (from within the QuickBooks UI.)' />" +
    "<input name='payrollwageitemname'      desc='A payment scheme, such as \"Regular Pay\", \"Overtime Pay\", etc. This property may only be specified if (1) Employee in fact refers to an employee, and not a vendor or subcontractor, and (2) the \"Use time data to create paychecks\" option is selected for this employee (from within the QuickBooks UI.)' />" +
    "<input name='serviceitemid'            desc='The type of work being performed. If a Customer is not specified, ServiceItem is not needed. If BillableStatus is set to bsBillable, then both ServiceItem and Customer are required.' />" +
    "<input name='serviceitemname'          desc='The type of work being performed. If a Customer is not specified, ServiceItem is not needed. If BillableStatus is set to bsBillable, then both ServiceItem and Customer are required.' />";
    /// <summary>
    /// Output descriptors for the values PushTimeTracking sets, followed by the shared custom field
    /// outputs from the base.
    /// </summary>
    public static string OutTimeInfo =
    "<output name='billablestatus'          desc='The billing status of this line item. If the billing status is empty (that is, if no billing status appears in QuickBooks), then no BillableStatus value will be returned.' />" +
    "<output name='customername'            desc='The name of the customer who has purchased goods or services from the company.' />" +
    "<output name='customerId'              desc='The ID of the customer who has purchased goods or services from the company.' />" +
    "<output name='duration'                desc='The duration of time being tracked." +
    "Time is represented in hours followed by minutes, with the character \":\" (colon) separating them. For instance, two hours and thirty minutes is represented as \"2:30\".' />" +
    "<output name='employeeid'              desc='A reference to the employee or subcontractor whose time is being tracked. The person is typically an Employee but may be a Vendor or an \"Other Name\" as well. Name/Id Reference Properties.' />" +
    "<output name='employeename'            desc='A reference to the employee or subcontractor whose time is being tracked. The person is typically an Employee but may be a Vendor or an \"Other Name\" as well. Name/Id Reference Properties.' />" +
    "<output name='notes'                   desc='Notes about this transaction.' />" +
    "<output name='class'                   desc='A reference to the class of transaction.'/>" +
    "<output name='classid'                 desc='A reference to the class of transaction.'/>" +
    "<output name='payrollwageitemid'       desc='A payment scheme, such as \"Regular Pay\", \"Overtime Pay\", etc. This property may only be specified if (1) Employee in fact refers to an employee, and not a vendor or subcontractor, and (2) the \"Use time data to create paychecks\" option is selected for this employee (from within the QuickBooks UI.)' />" +
    "<output name='payrollwageitemname'     desc='A payment scheme, such as \"Regular Pay\", \"Overtime Pay\", etc. This property may only be specified if (1) Employee in fact refers to an employee, and not a vendor or subcontractor, and (2) the \"Use time data to create paychecks\" option is selected for this employee (from within the QuickBooks UI.)' />" +
    "<output name='id'                      desc='An Id is an alphanumerical identifier assigned by the server whenever an object is added to QuickBooks. It is guaranteed to be unique across all objects of the same type.' />" +
    "<output name='serviceitemid'           desc='The type of work being performed. If a Customer is not specified, ServiceItem is not needed. If BillableStatus is set to bsBillable, then both ServiceItem and Customer are required.' />" +
    "<output name='serviceitemname'         desc='The type of work being performed. If a Customer is not specified, ServiceItem is not needed. If BillableStatus is set to bsBillable, then both ServiceItem and Customer are required.' />" +
    "<output name='timecreated'             desc='The time the entry was created.' />" +
    "<output name='timemodified'            desc='The time the entry was modified.' />" +
    "<output name='date'                    desc='The date of the transaction. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02. When getting the value of a date property, the date will always be in this format.' />" +
    QBBase.OutCustomField;

    /// <summary>
    /// Codes written to and read from the record's billable status. GetData and PushTimeTracking
    /// map them to and from the names bsEmpty, bsBillable, bsNotBillable and bsHasBeenBilled.
    /// </summary>
    public const int bsEmpty = 0;
    public const int bsBillable = 1;
    public const int bsNotBillable = 2;
    public const int bsHasBeenBilled = 3;

    /// <summary>
    /// Copies each input that is given onto the record and leaves the rest untouched. When both
    /// customername and customerId are present, both are applied. Class and classid go through
    /// config strings rather than setters.
    /// </summary>
    protected internal void GetData(RSBContext ctx, ETimeTracking timeTracking)
    {
      if (!StringHelper.IsNullOrEmpty(ctx.GetInput("billablestatus")))
      {
        // The name match is exact and case-sensitive. For example, bsBillable sets code 1, while
        // bsbillable or any other text matches no branch and leaves the status unset without an
        // error.
        string bs = ctx.GetInput("billablestatus");
        if (bs.Equals("bsEmpty"))
          timeTracking.setBillableStatus(bsEmpty);
        else if (bs.Equals("bsBillable"))
          timeTracking.setBillableStatus(bsBillable);
        else if (bs.Equals("bsNotBillable"))
          timeTracking.setBillableStatus(bsNotBillable);
        else if (bs.Equals("bsHasBeenBilled"))
          timeTracking.setBillableStatus(bsHasBeenBilled);
      }

      // The remaining fields are tested with IsPresent; billablestatus above is tested with
      // StringHelper.IsNullOrEmpty instead.
      if (IsPresent(ctx.GetInput("customername")))
        timeTracking.setCustomerName(ctx.GetInput("customername"));
      if (IsPresent(ctx.GetInput("customerId")))
        timeTracking.setCustomerId(ctx.GetInput("customerId"));
      if (IsPresent(ctx.GetInput("duration")))
      {
        timeTracking.setDuration(ctx.GetInput("duration"));
      }
      if (IsPresent(ctx.GetInput("employeeid")))
        timeTracking.setEmployeeId(ctx.GetInput("employeeid"));
      if (IsPresent(ctx.GetInput("employeename")))
        timeTracking.setEmployeeName(ctx.GetInput("employeename"));
      if (IsPresent(ctx.GetInput("notes")))
        timeTracking.setNotes(ctx.GetInput("notes"));
      if (IsPresent(ctx.GetInput("class")))
        timeTracking.config("ClassName=" + ctx.GetInput("class"));
      if (IsPresent(ctx.GetInput("classid")))
        timeTracking.config("ClassId=" + ctx.GetInput("classid"));
      if (IsPresent(ctx.GetInput("payrollwageitemid")))
        timeTracking.setPayrollWageItemId(ctx.GetInput("payrollwageitemid"));
      if (IsPresent(ctx.GetInput("payrollwageitemname")))
        timeTracking.setPayrollWageItemName(ctx.GetInput("payrollwageitemname"));
      if (IsPresent(ctx.GetInput("serviceitemid")))
        timeTracking.setServiceItemId(ctx.GetInput("serviceitemid"));
      if (IsPresent(ctx.GetInput("serviceitemname")))
        timeTracking.setServiceItemName(ctx.GetInput("serviceitemname"));
      if (IsPresent(ctx.GetInput("date")))
        timeTracking.setDate(NormalizeDate(ctx.GetInput("date")));
    }

    /// <summary>
    /// Pairs the i-th customfield_name with the i-th customfield_value and skips empty names. For
    /// example, names A and an empty name with a single value x set A to x and skip the second
    /// entry. The edit sequence is set from the record id before the loop whenever any name inputs
    /// exist, and again afterwards when at least one field was set.
    /// </summary>
    protected internal void UpdateCustomFields(RSBContext ctx, ETimeTracking timeTracking)
    {
      int count = ctx.GetInputCount("customfield_name");
      bool any = false;

      if (count > 0)
      {
        timeTracking.setEditSequence(timeTracking.getId());
      }

      for (int i = 0; i < count; i++)
      {
        string csn = ctx.GetInput("customfield_name", i);
        if (!StringHelper.IsNullOrEmpty(csn))
        {
          string csv = ctx.GetInput("customfield_value", i);
          // A null value becomes an empty string, so the named field is still set, with an empty
          // value.
          if (csv == null) csv = "";
          timeTracking.setCustomField(csn, csv);

          any = true;
        }
      }

      // This second call runs only when a field was actually set. If every name was empty, only
      // the first call happened.
      if (any)
      {
        timeTracking.setEditSequence(timeTracking.getId());
      }
    }

    protected internal void PushTimeTracking(RSBContext ctx, ETimeTracking timeTracking)
    {
      // Logging comes before any output is set, so the response is in the log even if a later step
      // throws.
      LogResponse(ctx, timeTracking);

      // Codes outside 0 to 3 match no case, so no billablestatus output is set for them.
      switch (timeTracking.getBillableStatus())
      {
        case bsEmpty:
          ctx.SetOutput("billablestatus", "bsEmpty");
          break;
        case bsBillable:
          ctx.SetOutput("billablestatus", "bsBillable");
          break;
        case bsNotBillable:
          ctx.SetOutput("billablestatus", "bsNotBillable");
          break;
        case bsHasBeenBilled:
          ctx.SetOutput("billablestatus", "bsHasBeenBilled");
          break;
      }
      // These values are set even when empty, whereas date, timecreated and timemodified below are
      // set only when non-empty.
      ctx.SetOutput("customername",            timeTracking.getCustomerName());
      ctx.SetOutput("customerId",              timeTracking.getCustomerId());
      ctx.SetOutput("duration",                timeTracking.getDuration());
      ctx.SetOutput("employeeid",              timeTracking.getEmployeeId());
      ctx.SetOutput("employeename",            timeTracking.getEmployeeName());
      ctx.SetOutput("notes",                   timeTracking.getNotes());
      // Class name and id are read back through the same config keys GetData writes.
      ctx.SetOutput("class",                   timeTracking.config("ClassName"));
      ctx.SetOutput("classid",                 timeTracking.config("ClassId"));
      ctx.SetOutput("payrollwageitemid",       timeTracking.getPayrollWageItemId());
      ctx.SetOutput("payrollwageitemname",     timeTracking.getPayrollWageItemName());
      ctx.SetOutput("id",                      timeTracking.getId());
      ctx.SetOutput("serviceitemid",           timeTracking.getServiceItemId());
      ctx.SetOutput("serviceitemname",         timeTracking.getServiceItemName());
      if (!StringHelper.IsNullOrEmpty(timeTracking.getDate()))
        ctx.SetOutput("date",                    timeTracking.getDate());
      if (!StringHelper.IsNullOrEmpty(timeTracking.config("TimeCreated")))
        ctx.SetOutput("timecreated",             timeTracking.config("TimeCreated"));
      if (!StringHelper.IsNullOrEmpty(timeTracking.config("TimeModified")))
        ctx.SetOutput("timemodified",            timeTracking.config("TimeModified"));

      // Custom field outputs are parsed from the raw response. PushItem comes last so the item
      // carries every value set above.
      ParseCustomField(ctx, timeTracking.getResponse());
      ctx.PushItem();
    }

    /// <summary>
    /// Writes only when a logfile input is given. Each entry starts with a new line, the current
    /// time, a tab, the verbosity (2 when none is given) and a tab. Job type 1 then logs an Update
    /// request body, 0 an Add request body, and any other value only the type name followed by
    /// request sent.
    /// </summary>
    protected internal void LogRequest(RSBContext ctx, ETimeTracking eobj)
    {
      string logFile = ctx.GetInput("logfile");
      if (!StringHelper.IsNullOrEmpty(logFile))
      {
        string verbosity = ctx.GetInput("verbosity");

        if (StringHelper.IsNullOrEmpty(verbosity))
          verbosity = "2";

        String reqLog = Environment.NewLine + StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat) + "\t" + verbosity + "\t";

        // GetJobType is the subclass's override; the add operation returns 0.
        if (GetJobType() == 1)
          reqLog += "Update request:" + Environment.NewLine + eobj.getRequest() + Environment.NewLine;
        else if (GetJobType() == 0)
          reqLog += "Add request:" + Environment.NewLine + eobj.getRequest() + Environment.NewLine;
        else
          reqLog += StringHelper.GetTypeName(this) + " request sent" + Environment.NewLine;

        StringHelper.LogToFile(ctx, reqLog, logFile);
      }
    }

    /// <summary>
    /// Uses the same entry header as LogRequest and appends the record's response text.
    /// PushTimeTracking calls it first, so a response is logged only on paths that push output.
    /// </summary>
    protected internal void LogResponse(RSBContext ctx, ETimeTracking eobj)
    {
      string logFile = ctx.GetInput("logfile");
      if (!StringHelper.IsNullOrEmpty(logFile))
      {
        string verbosity = ctx.GetInput("verbosity");

        if (StringHelper.IsNullOrEmpty(verbosity))
          verbosity = "2";

        String reqLog = Environment.NewLine + StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat) + "\t" + verbosity + "\t";

        StringHelper.LogToFile(ctx, reqLog + "Response:" + Environment.NewLine + eobj.getResponse() + Environment.NewLine, logFile);
      }
    }
  }
}

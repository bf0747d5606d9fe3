/*
 * Adds an employee through a QuickBooks connection, or writes the request to a file instead. Exec
 * creates one EEmployee, opens the connection, runs AddEmpl, and closes the connection in a
 * finally block. AddEmpl fills the employee from the context inputs and then picks a path from the
 * writetofile input: push the employee live, or write to a file. Info lists the inputs and outputs
 * that callers can supply.
 */
using System;
using MelmeTro;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
  public class AddEmployee : EmployeeBase, RSBOperation
  {
    private static string opName = "addemployee";

    public void Exec(RSBContext ctx)
    {
      EEmployee employee = new EEmployee();

      // Because the close is in finally, the connection is released even when the open step or
      // AddEmpl throws, and every failure reaches the caller as a ProviderException.
      try
      {
        // Open QuickBooks connection
        OpenQBConnection(ctx, employee);

        // Call internal business logic function
        AddEmpl(ctx, employee);
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
      finally
      {
        // Close QuickBooks connection
        CloseQBConnection(ctx, employee);
      }
    }

    public String Info()
    {
      InfoBuilder info = new InfoBuilder();
      // The description is built from literal tags plus shared base-class fragments, and the
      // closing tag must come last.
      info.Append("<rsb:info " +
                  "                  desc='Adds a Employee in QuickBooks.'>");
      info.Append(NS);
      info.Append(QBBasic);
      info.Append(InWriteToFile);

      info.Append("<input name=name            desc='The name of the employee.' required=true/>");
      info.Append("<input name='ssn'           desc='The social security number of the employee. Must include dashes. (Format:###-##-####)'/>");
      info.Append("<input name='releaseddate'  desc='The date the employee was released (if he/she was released).'/>");
      info.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be an entity.' default='entity' values='entity,earnings'/>");
      info.Append(GetInEmplInfo());
      info.Append(InCustomField);
      info.Append(OutEmplInfo);
      info.Append("</rsb:info>");

      return info.ToString();
    }

    private void AddEmpl(RSBContext ctx, nsoftware.InQB.EEmployee employee)
    {
      try
      {
        // The name check runs before GetData, so an empty name fails before any other input is
        // read or anything is sent.
        Boolean isValid = !StringHelper.IsNullOrEmpty(ctx.GetInput("name"));
        if (!isValid) { throw new ProviderException("Employee name is missing."); }

        GetData(ctx, employee);
        LogRequest(ctx, employee);

        // Any non-empty writetofile value selects the file path over the live add.
        isValid = !StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile"));
        if (!isValid)
        {
          employee.ResetEmployee();

          // Set all custom fields
          UpdateCustomFields(ctx, employee);
          PushEmployee(ctx, employee);
        }
        else
        {
          // In file mode nothing is pushed and custom fields are not set; the value returned by
          // GetCostCenter is what gets written.
          employee.TransformEmployee("FullRequest=True");

          WriteToFile(ctx, employee.GetCostCenter());
        }
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
    }

    protected internal override int GetJobType()
    {
      // Always 0 for this operation.
      int jobType = 0;

      return jobType;
    }
  }
}

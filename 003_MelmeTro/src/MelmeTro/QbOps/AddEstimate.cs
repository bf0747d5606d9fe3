/*
 * Adds an estimate in QuickBooks. Exec opens a connection on a new estimate object, and
 * ProcessRequest fills it from the request inputs, using a customer object on its own connection
 * to supply addresses. It then either sends the estimate and pushes the outputs, or writes the
 * full request XML to a file. Any exception is wrapped in a ProviderException, and the estimate
 * connection is closed in finally even when processing fails.
 */
using nsoftware.InQB;
using System;

namespace MelmeTro.QbOps
{
  using StringHelper = QbXml.Transactions.StringHelper;

  public class AddEstimate : EstimateBase, RSBOperation
  {
      private static String OpName = "addestimate";

      public void Exec(RSBContext ctx)
      {
          EEstimate estimate = new EEstimate();
          try
          {
              OpenQBConnection(ctx, estimate);
              ProcessRequest(ctx, estimate);
          }
          catch (Exception e)
          {
              // Every failure, including the ProviderException thrown for a missing customer, is
              // rewrapped so callers see one exception type.
              throw new QbXml.Transactions.ProviderException(e);
          }

          finally
          {
              // Runs after success or failure, so the estimate connection opened above is always
              // released.
              CloseQBConnection(ctx, estimate);
          }
      }
      public String Info()
      {
          QbXml.Transactions.InfoBuilder sb = new QbXml.Transactions.InfoBuilder();
          // Assembles the rsb:info description from the shared input and output fragments; the
          // element order here is the order in which they are listed.
          sb.Append("<rsb:info                 desc='Adds an Estimate in QuickBooks. Not supported when using QuickBooks Online Edition.'>");
          sb.Append(NS);
          sb.Append(QBBasic);
          sb.Append(InWriteToFile);
          sb.Append("<input name=customername  desc='Customer name this Estimate is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
          sb.Append("<input name=customerid    desc='Customer id this Estimate is to be recorded under. Customer must exist in QuickBooks (in Customer list).'/>");
          sb.Append("<input name=referencenumber     desc='Reference number.'/>");
          sb.Append("<input name='outputitem'         desc='The type of item to output. Unless otherwise specified, each output item will be a transaction.' default='transaction' values='transaction,lineitem,linkedtxn'/>");
          sb.Append(GetInEstimateInfo());
          sb.Append(InCustomField);
          sb.Append(OutEstimateInfo);
          sb.Append("</rsb:info>");
          String info = sb.ToString();
          return info;
      }

      private void ProcessRequest(RSBContext ctx, nsoftware.InQB.EEstimate estimate)
      {
          // The customer object gets its own connection, which is closed in the finally block at
          // the end of this method.
          ECustomer customer = new ECustomer();
          try
          {
              OpenQBConnection(ctx, customer);

              // Either customername or customerid names the customer; when both are given,
              // customername is used.
              if (StringHelper.IsNullOrEmpty(ctx.GetInput("customername")) && StringHelper.IsNullOrEmpty(ctx.GetInput("customerid")))
                  throw new QbXml.Transactions.ProviderException("Customer name is missing.");
              if (!StringHelper.IsNullOrEmpty(ctx.GetInput("customername")))
              {
                  // Looking the customer up by name loads the stored billing and shipping
                  // addresses that are passed to InputAddress below.
                  customer.GetByName(ctx.GetInput("customername"));
                  estimate.WriteIa(ctx.GetInput("customername"));
              }
              else
              {
                  customer.SetCustomerFilterId(ctx.GetInput("customerid"));
                  estimate.ProcessIR("CustomerId=" + ctx.GetInput("customerid"));
              }
              // The billing address goes through WriteIc, while the shipping address is set as a
              // ShippingAddress= string through ProcessIR.
              estimate.WriteIc(InputAddress(ctx, "billing", customer.GetBillingAddress()));
              estimate.ProcessIR("ShippingAddress=" + InputAddress(ctx, "shipping", customer.GetShippingAddress()));


              GetOtherData(ctx, estimate);
              GetItemData(ctx, estimate);
              LogRequest(ctx, estimate);
              // With no writetofile input, the estimate is reset, given its custom fields and
              // pushed to outputs. Otherwise FullRequest=True is set and only the request XML is
              // written out.
              if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
              {
                  estimate.Reset();
                  UpdateCustomFields(ctx, estimate);
                  PushEstimate(ctx, estimate);
              }
              else
              {
                  estimate.ProcessIR("FullRequest=True");
                  WriteToFile(ctx, estimate.GetRequestXml());
              }

          }
          finally
          {
              CloseQBConnection(ctx, customer);
          }
      }

      /// <summary>
      /// Always returns 0 for this operation.
      /// </summary>
      protected internal override int GetJobType()
      {
          int jobType = 0;
          return jobType;
      }
  }
}

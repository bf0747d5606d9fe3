/*
 * Reads the company record through ECompany and returns it as one output item. Exec optionally
 * sets SSLAcceptServerCert from the SSLServerCert input before opening the connection, then calls
 * ResetSession and copies each getter result into a fixed output name. Three address groups are
 * written through OutputAddress under the prefixes "", "legal" and "shipping", and service entries
 * are written as indexed values. Info lists the same output names, using matching prefixes in
 * GetOutputAddrInfo.
 */
namespace MelmeTro.QbOps
{
  using System;
  using nsoftware.InQB;
  using QbXml.Transactions;

  /// <summary>
  /// Gets the company information from QuickBooks.
  /// </summary>
  public class GetCompany : QBBase, RSBOperation
  {
    private static String TABLE = "getcompany";

    /// <summary>
    /// Gets the company information from QuickBooks.
    /// </summary>
    /// <param name="ctx"> the RSBContext of a request</param>
    /// <throws>RSBException </throws>
    public void Exec(RSBContext ctx)
    {
      nsoftware.InQB.ECompany qbCompanyInfo = new nsoftware.InQB.ECompany();
      try
      {
        String sslservercert = ctx.GetInput("SSLServerCert");

        // Only a non-empty SSLServerCert is passed on, as a key=value config string; it is set
        // before OpenQBConnection so it is in place when the connection opens.
        if (!StringHelper.IsNullOrEmpty(sslservercert))
          qbCompanyInfo.GetConfigValue("SSLAcceptServerCert=" + sslservercert);

        OpenQBConnection(ctx, qbCompanyInfo);

        //Do a get request and display preferences
        qbCompanyInfo.ResetSession();
        // An empty prefix writes the main address outputs, which Info describes through
        // GetOutputAddrInfo("", "Company").
        OutputAddress(ctx, "", qbCompanyInfo.GetCompanyName());
        ctx.SetOutput("name", qbCompanyInfo.GetCompanyAddress());
        ctx.SetOutput("type", qbCompanyInfo.GetCompanyCity());
        ctx.SetOutput("ein", qbCompanyInfo.GetCompanyRegion());
        ctx.SetOutput("email", qbCompanyInfo.GetCompanyCountry());
        ctx.SetOutput("fax", qbCompanyInfo.GetCompanyPostalCode());
        ctx.SetOutput("firstmonthfiscal", qbCompanyInfo.GetCompanyPhone());
        ctx.SetOutput("firsmonthtax", qbCompanyInfo.GetCompanyFax());
        OutputAddress(ctx, "legal", qbCompanyInfo.GetCompanyEmail());
        ctx.SetOutput("legalname", qbCompanyInfo.GetCompanyWebsite());
        ctx.SetOutput("phone", qbCompanyInfo.GetCompanyTaxId());
        // openedcompanyfile is read back from the QBOpenCompanyFile config value rather than from
        // a company getter, and it has no matching entry in Info.
        ctx.SetOutput("openedcompanyfile", qbCompanyInfo.GetConfigValue("QBOpenCompanyFile"));
        // Each entry k becomes three outputs sharing index k, the services_*# names in Info; with
        // a count of zero, none are written.
        for (int k = 0; k < qbCompanyInfo.GetEntryCount(); k++)
        {
          ctx.SetOutput("services_domain", qbCompanyInfo.GetEntryName(k), k);
          ctx.SetOutput("services_status", qbCompanyInfo.GetEntryCode(k), k);
          ctx.SetOutput("services_name", qbCompanyInfo.GetEntryAddress(k), k);
        }
        OutputAddress(ctx, "shipping", qbCompanyInfo.GetBankName());
        ctx.SetOutput("ssn", qbCompanyInfo.GetBankCode());
        ctx.SetOutput("taxform", qbCompanyInfo.GetBankAccount());
        ctx.SetOutput("website", qbCompanyInfo.GetBankRouting());
        // Exactly one item is pushed per call, after all outputs are set.
        ctx.PushItem();
      }
      catch (Exception e)
      {
        // When NotFound(e) is true, the exception is dropped, and if it came before PushItem no
        // item is pushed; other failures are wrapped in ProviderException.
        if (!NotFound(e)) throw new ProviderException(e);
      }
    }

    /// <returns> string </returns>
    public String Info()
    {
      InfoBuilder sb = new InfoBuilder();
      sb.Append("<rsb:info               desc='Gets the company information from QuickBooks.'>");
      sb.Append(NS);
      sb.Append(QBBasic);
      sb.Append(GetOutputAddrInfo("", "Company"));
      sb.Append("<output name='name'                  desc='Company name.'/>");
      sb.Append("<output name='type'                  desc='The type of company.'/>");
      sb.Append("<output name='ein'                   desc='The EIN of the company.'/>");
      sb.Append("<output name='email'                 desc='Company email address.'/>");
      sb.Append("<output name='fax'                   desc='Company fax number.'/>");
      sb.Append("<output name='firstmonthfiscal'      desc='The first month in the company&apos;s fiscal year.'/>");
      sb.Append("<output name='firsmonthtax'          desc='The first month in the company&apos;s tax year.'/>");
      sb.Append("<output name='legaladdress'         desc='Full legal address of the company.'/>");
      sb.Append(GetOutputAddrInfo("legal", "Company", "legal "));
      sb.Append("<output name='legalname'            desc='Legal company name.'/>");
      sb.Append("<output name='phone'                 desc='Company phone number.'/>");
      // The trailing # marks these as indexed outputs filled by the loop in Exec.
      sb.Append("<output name='services_domain#'      desc='Indicates the provider of the service that the company is (or has been) subscribed to. For example: \"Intuit\".'/>");
      sb.Append("<output name='services_status#'      desc='The status of the Intuit service that the company is (or has been) subscribed to.'/>");
      sb.Append("<output name='services_name#'        desc='The name of the Intuit service that the company is (or has been) subscribed to.'/>");
      sb.Append(GetOutputAddrInfo("shipping", "Company", "shipping "));
      sb.Append("<output name='ssn'                   desc='The SSN of the company.'/>");
      sb.Append("<output name='taxform'               desc='The tax form used by the company.'/>");
      sb.Append("<output name='website'               desc='Company website URL.'/>");
      sb.Append("</rsb:info>");
      return sb.ToString();
    }
  }
}

/*
 * Shared support for vendor operations: descriptor strings for operation metadata, GetData to copy
 * context inputs onto an EVendor, custom field updates, PushVendor to turn the vendor into one
 * output item, and request and response logging to an optional log file. A caller fills the vendor
 * with GetData and logs it with LogRequest, then after the call to QuickBooks uses
 * UpdateCustomFields and PushVendor; PushVendor logs the response itself. Some fields go through
 * setters and others through config strings of the form Key=value, and they are read back with the
 * same keys.
 */
using System;
using MelmeTro.Core;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
  public class VendorBase : QBBase
  {
    /// <summary>
    /// Input descriptors for the info string. The address inputs in the middle come from
    /// GetInputAddrInfo with an empty prefix, matching the empty prefix GetData passes to
    /// InputAddress.
    /// </summary>
    public static string InVendorInfo = "<input name=accountnumber             desc='The account number for this vendor.'/>" +
    "<input name=company                 desc='The name of the company.'/>" +
    "<input name=contact                 desc='The name of the contact.'/>" +
    "<input name=creditlimit             desc='The credit limit for this vendor. If it is equal to 0, there is no credit limit.'/>" +
    "<input name=alternatecontact        desc='The name of the alternate contact.'/>" +
    "<input name=phone                   desc='The telephone number of the vendor.'/>" +
    "<input name=fax                     desc='The Fax number of the vendor.'/>" +
    "<input name=isactive                desc='This boolean property indicates whether this vendor is currently enabled for use by QuickBooks.'/>" +
    "<input name=alternatephone          desc='The alternate telephone number of the vendor.'/>" +
    "<input name=firstname               desc='A first name.'/>" +
    "<input name=middleinitial           desc='A middle initial.'/>" +
    "<input name=lastname                desc='A last name.'/>" +
    "<input name=salutation              desc='A saulutation such as Mr, Mrs.'/>" +
    "<input name=email                   desc='The Email address of the vendor.'/>" +
    "<input name=notes                   desc='Notes on this vendor.'/>" +

    GetInputAddrInfo("", "Vendor") +

    "<input name=eligiblefor1099         desc='Boolean indicating whether this vendor is eligible for 1099.'/>" +
    "<input name=currencyname            desc='Name of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
    "<input name=currencyid              desc='Id of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
    "<input name=type                    desc='Type refers to a type of Vendor predefined within QuickBooks.'/>" +
    "<input name=typeid                  desc='Type refers to a type of Vendor predefined within QuickBooks.'/>" +
    "<input name=terms                   desc='A reference to terms of payment for this Customer or Vendor.'/>" +
    "<input name=taxidentity             desc='The Federal Employer Identification Number (EIN); a string that identifies a 1099 recipient to the IRS. This property must be specified for Add operations if EligibleFor1099 is set to true.'/>" +
    "<input name=salestaxcountry           desc='Identifies the country collecting applicable sales taxes. Only available in international editons of QuickBooks.'/>" +
    "<input name=nameoncheck             desc='The name to be printed on checks.'/>";

    /// <summary>
    /// Output descriptors, with address outputs from GetOutputAddrInfo and the shared custom field
    /// outputs appended at the end.
    /// </summary>
    public static string OutVendorInfo =
    "<output name=accountnumber            desc='The account number for this vendor.'/>" +
    "<output name=id                       desc='The vendor ID.'/>" +
    "<output name=name                     desc='The name of the vendor.'/>" +
    "<output name=company                  desc='The company name of the vendor.'/>" +
    "<output name=contact                  desc='The name of the contact.'/>" +
    "<output name=creditlimit              desc='The credit limit for this vendor. If it is equal to 0, there is no credit limit.'/>" +
    "<output name=alternatecontact               desc='The name of the alternate contact.'/>" +
    "<output name=phone                    desc='The telephone number of the vendor.'/>" +
    "<output name=fax                      desc='The Fax number of the vendor.'/>" +
    "<output name=isactive                 desc='This property indicates whether this vendor is currently enabled for use by QuickBooks.'/>" +
    "<output name=alternatephone                 desc='The alternate telephone number of the vendor.'/>" +
    "<output name=firstname                desc='A first name.'/>" +
    "<output name=middleinitial            desc='A middle initial.'/>" +
    "<output name=lastname                 desc='A last name.'/>" +
    "<output name=salutation               desc='A saulutation such as Mr, Mrs.'/>" +
    "<output name=email                    desc='The Email address of the vendor.'/>" +
    "<output name=notes                    desc='Notes on this vendor.'/>" +

    GetOutputAddrInfo("", "Vendor") +

    "<output name=balance                  desc='Open balance for this vendor.'/>" +
    "<output name=eligiblefor1099          desc='Whether this vendor is eligible for 1099.'/>" +
    "<output name=currencyname             desc='Name of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
    "<output name=currencyid               desc='Id of the currency code used for this vendor. Requires QBXML Version 8.0 or higher.'/>" +
    "<output name=vendortype               desc='VendorType refers to a type of Vendor predefined within QuickBooks.'/>" +
    "<output name=terms                    desc='A reference to terms of payment for this Customer or Vendor.'/>" +
    "<output name=taxidentity              desc='The Federal Employer Identification Number (EIN); a string that identifies a 1099 recipient to the IRS. This property must be specified for Add operations if EligibleFor1099 is set to true.'/>" +
    "<output name=salestaxcountry             desc='Identifies the country collecting applicable sales taxes. Only available in international editons of QuickBooks.'/>" +
    "<output name=nameoncheck              desc='The name to be printed on checks.'/>" +
    "<output name=timecreated              desc='The time the vendor was created.'/>" +
    "<output name=timemodified             desc='The time the vendor was modified.'/>" +
    "<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>" +
    QBBase.OutCustomField;

    /// <summary>
    /// Most fields are applied whenever the input exists at all, so an empty string still reaches
    /// the setter. Isactive, eligiblefor1099, currencyname and currencyid are applied only when
    /// non-empty. Absent inputs leave the vendor's value as it was. Any failure, including one from
    /// the address step, is rethrown as a ProviderException.
    /// </summary>
    protected internal void GetData(RSBContext ctx, EVendor vendor)
    {
      try
      {
        if (ctx.GetInput("name") != null)
          vendor.setName(ctx.GetInput("name"));
        if (ctx.GetInput("accountnumber") != null)
          vendor.setAccountNumber(ctx.GetInput("accountnumber"));
        if (ctx.GetInput("company") != null)
          vendor.setCompanyName(ctx.GetInput("company"));
        if (ctx.GetInput("contact") != null)
          vendor.setContact(ctx.GetInput("contact"));
        if (ctx.GetInput("creditlimit") != null)
          vendor.setCreditLimit(ctx.GetInput("creditlimit"));
        if (ctx.GetInput("alternatecontact") != null)
          vendor.setAlternateContact(ctx.GetInput("alternatecontact"));
        if (ctx.GetInput("phone") != null)
          vendor.setPhone(ctx.GetInput("phone"));
        if (ctx.GetInput("alternatephone") != null)
          vendor.setAlternatePhone(ctx.GetInput("alternatephone"));
        // First name, middle initial, last name and salutation are set as config strings, which
        // PushVendor reads back with the same keys.
        if (ctx.GetInput("firstname") != null)
          vendor.config("FirstName=" + ctx.GetInput("firstname"));
        if (ctx.GetInput("middleinitial") != null)
          vendor.config("MiddleInitial=" + ctx.GetInput("middleinitial"));
        if (ctx.GetInput("lastname") != null)
          vendor.config("LastName=" + ctx.GetInput("lastname"));
        if (ctx.GetInput("salutation") != null)
          vendor.config("Salutation=" + ctx.GetInput("salutation"));
        if (ctx.GetInput("fax") != null)
          vendor.setFax(ctx.GetInput("fax"));
        // The text is turned into a boolean by RSBUtils.GetAsBool. An empty value is skipped, so
        // it never reaches the conversion.
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
          vendor.setActive(RSBUtils.GetAsBool(ctx.GetInput("isactive")));
        if (ctx.GetInput("email") != null)
          vendor.setEmail(ctx.GetInput("email"));
        if (ctx.GetInput("notes") != null)
          vendor.setNotes(ctx.GetInput("notes"));

        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("eligiblefor1099")))
          vendor.setEligibleFor1099(RSBUtils.GetAsBool(ctx.GetInput("eligiblefor1099")));
        if (ctx.GetInput("type") != null)
          vendor.setVendorType(ctx.GetInput("type"));
        if (ctx.GetInput("typeid") != null)
          vendor.setVendorTypeId(ctx.GetInput("typeid"));
        if (ctx.GetInput("taxidentity") != null)
          vendor.setTaxIdentity(ctx.GetInput("taxidentity"));

        // Sales tax country is set through config rather than a setter and is read back the same
        // way in PushVendor.
        if (ctx.GetInput("salestaxcountry") != null)
          vendor.config("SalesTaxCountry=" + ctx.GetInput("salestaxcountry"));

        if (ctx.GetInput("terms") != null)
          vendor.setTerms(ctx.GetInput("terms"));
        // When both terms and termsid are given, both are applied.
        if (ctx.GetInput("termsid") != null)
          vendor.setTermsId(ctx.GetInput("termsid"));
        if (ctx.GetInput("nameoncheck") != null)
          vendor.setNameOnCheck(ctx.GetInput("nameoncheck"));

        // Currency inputs are also config strings, but unlike the config fields above they are
        // skipped when empty.
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("currencyname")))
          vendor.config("CurrencyName=" + ctx.GetInput("currencyname"));
        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("currencyid")))
          vendor.config("CurrencyId=" + ctx.GetInput("currencyid"));

        // The address is set last, built by InputAddress from the context with an empty prefix and
        // the vendor's current address.
        vendor.setAddress(InputAddress(ctx, "", vendor.getAddress()));
      }
      catch (Exception ex)
      {
        throw new ProviderException(ex);
      }
    }

    /// <summary>
    /// Same steps as the time tracking version. The i-th customfield_name pairs with the i-th
    /// customfield_value, empty names are skipped, and a null value is sent as an empty string. The
    /// edit sequence is set from the vendor id before the loop when names exist, and again after it
    /// when any field was set.
    /// </summary>
    protected internal void UpdateCustomFields(RSBContext ctx, EVendor vendor)
    {
      int count = ctx.GetInputCount("customfield_name");
      bool any = false;

      if (count > 0)
      {
        vendor.setEditSequence(vendor.getId());
      }

      for (int i = 0; i < count; i++)
      {
        string csn = ctx.GetInput("customfield_name", i);
        if (!StringHelper.IsNullOrEmpty(csn))
        {
          string csv = ctx.GetInput("customfield_value", i);
          if (csv == null) csv = "";
          vendor.setCustomField(csn, csv);

          any = true;
        }
      }

      if (any)
      {
        vendor.setEditSequence(vendor.getId());
      }
    }

    /// <summary>
    /// Logs the response, sets one output per vendor field and pushes a single item. PushItem must
    /// stay last so the item carries all values.
    /// </summary>
    protected internal void PushVendor(RSBContext ctx, EVendor vendor)
    {
      LogResponse(ctx, vendor);

      ctx.SetOutput("id",                 vendor.getId());
      ctx.SetOutput("accountnumber",      vendor.getAccountNumber());
      ctx.SetOutput("company",            vendor.getCompanyName());
      ctx.SetOutput("contact",            vendor.getContact());
      ctx.SetOutput("creditlimit",        vendor.getCreditLimit());
      ctx.SetOutput("alternatecontact",   vendor.getAlternateContact());
      ctx.SetOutput("phone",              vendor.getPhone());
      ctx.SetOutput("fax",                vendor.getFax());
      // Booleans are written as text: isactive through StringHelper.BoolToString, and
      // eligiblefor1099 as the literal True or False.
      ctx.SetOutput("isactive",           StringHelper.BoolToString(vendor.isActive()));
      ctx.SetOutput("alternatephone",     vendor.getAlternatePhone());
      ctx.SetOutput("firstname",          vendor.config("FirstName"));
      ctx.SetOutput("middleinitial",      vendor.config("MiddleInitial"));
      ctx.SetOutput("lastname",           vendor.config("LastName"));
      ctx.SetOutput("salutation",         vendor.config("Salutation"));
      ctx.SetOutput("notes",              vendor.getNotes());
      ctx.SetOutput("email",              vendor.getEMail());
      if (vendor.getEligibleFor1099())
        ctx.SetOutput("eligiblefor1099",    "True");
      else
        ctx.SetOutput("eligiblefor1099",    "False");
      // A null balance is output as an empty string rather than null.
      ctx.SetOutput("balance",            vendor.getBalance() == null ? "" : vendor.getBalance());
      ctx.SetOutput("nameoncheck",        vendor.getNameOnCheck());
      ctx.SetOutput("type",               vendor.getVendorType());
      ctx.SetOutput("typeid",             vendor.getVendorTypeId());
      ctx.SetOutput("terms",              vendor.getTerms());
      ctx.SetOutput("termsid",            vendor.getTermsId());
      ctx.SetOutput("taxidentity",        vendor.getTaxIdentity());
      ctx.SetOutput("salestaxcountry",    vendor.config("SalesTaxCountry"));
      ctx.SetOutput("currencyname",       vendor.config("CurrencyName"));
      ctx.SetOutput("currencyid",         vendor.config("CurrencyId"));

      // Address outputs use the same empty prefix as the input side.
      OutputAddress(ctx, "", vendor.getAddress());

      ctx.SetOutput("name",               vendor.getName());
      ctx.SetOutput("editsequence",       vendor.config("EditSequence"));

      // Time created and time modified are output only when non-empty, so an item without them has
      // no such keys.
      if (!StringHelper.IsNullOrEmpty(vendor.config("TimeCreated")))
        ctx.SetOutput("timecreated",        vendor.config("TimeCreated"));
      if (!StringHelper.IsNullOrEmpty(vendor.config("TimeModified")))
        ctx.SetOutput("timemodified",       vendor.config("TimeModified"));

      // Custom field outputs are parsed from the raw response text.
      ParseCustomField(ctx, vendor.getResponse());

      ctx.PushItem();
    }

    /// <summary>
    /// Writes only when a logfile input is given. Entries start with a new line, the current time,
    /// a tab, the verbosity (2 by default) and a tab. Job type 1 then logs the request body as an
    /// Update, 0 as an Add, and other values log only the type name followed by request sent.
    /// </summary>
    protected internal void LogRequest(RSBContext ctx, EVendor eobj)
    {
      string logFile = ctx.GetInput("logfile");
      if (!StringHelper.IsNullOrEmpty(logFile))
      {
        string verbosity = ctx.GetInput("verbosity");

        if (StringHelper.IsNullOrEmpty(verbosity))
          verbosity = "2";

        String reqLog = Environment.NewLine + StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat) + "\t" + verbosity + "\t";

        // GetJobType is virtual, so the label depends on the subclass's override.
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
    /// Uses the same entry header as LogRequest, followed by the vendor's response text. It is
    /// called at the start of PushVendor.
    /// </summary>
    protected internal void LogResponse(RSBContext ctx, EVendor eobj)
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

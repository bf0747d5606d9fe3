/*
 * Moves customer data from a request's named inputs onto ECustomer objects and back out as output
 * rows. GetData, GetNotesAggregate, GetShipToAddr and UpdateCustomFields copy inputs onto an
 * ECustomer. The notes and ship-to lists live in the object's Config settings as a count plus
 * indexed XML fragments, and the Add or Update job type from GetJobType decides whether those
 * lists are rebuilt or merged with what the object already holds. PushCustomer, PushEntity and the
 * two private push helpers read the object back, splitting fragments with GetXMLValue, and emit
 * rows through RSBContext. LogRequest and LogResponse append aggregates to an optional log file
 * after MaskCardNumber hides card numbers.
 */
using System;
using System.Text.RegularExpressions;
using System.Data.SqlTypes;
using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
    /// <summary>
    /// Shared customer logic on top of QBBase, whose members (GetJobType, NormalizeDate,
    /// OutputAddress, ParseCustomField and the address, credit-card, job and custom-field
    /// descriptor pieces) it relies on. Apart from the static OutCustInfo it has no fields of its
    /// own, and every method works on an ECustomer passed in by the caller.
    /// </summary>
    public class CustomerBase : QBBase
    {
        #region Declarations
        /// <summary>
        /// The output info for the customer fields.
        /// </summary>
        public static string OutCustInfo =
		"<output name=accountnumber                 desc='The account number of the customer.'/>" +
        "<output name=id                          desc='The unique identifier for this customer.'/>" +
		"<output name=name                        desc='The name of the customer.'/>" +
        "<output name=fullname                    desc='The full name of the customer, including parents in the form Parent:Customer.'/>" +
        "<output name=firstname                   desc='The first name of the customer.'/>" +
        "<output name=middleinitial               desc='The middle initial of the customer.'/>" +
        "<output name=salutation                  desc='A salutation, such as Mr., Mrs., etc.'/>" +
		"<output name=lastname                    desc='The last name of the customer.'/>" +
		"<output name=company                     desc='The name of the company for the customer.'/>" +
        "<output name=contact                     desc='The name of the main contact person for the customer.'/>" +
        "<output name=alternatecontact            desc='The name of an alternate contact person for the customer.'/>" +
        "<output name=printas                     desc='The name print on check. This field only works for QuickBooks Online.'/>" +
		"<output name=phone                       desc='The main telephone number for the customer.'/>" +
		"<output name=fax                         desc='The Fax number for the customer.'/>" +
        "<output name=alternatephone              desc='The alternate telephone number for the customer.'/>" +
		"<output name=email                       desc='The email address for communicating with the customer.'/>" +
		"<output name=cc                          desc='A cc email associated with the customer.'/>" +
		"<output name=notes                       desc='Notes on this customer.'/>" +
        "<output name=notesaggregate              desc='AdditionalNotesAggregate for this customer.'/>" +
		"<output name=preferreddeliverymethod     desc='The preferred delivery method of the customer.'/>" +
        "<output name=sublevel                    desc='The number of ancestors this Customer has.'/>" +
        "<output name=editsequence                desc='An identifier for this copy of the object, used for versioning.'/>" +
        "<output name=balance                     desc='The balance owned by this customer including sub-customers.'/>" +
        "<output name=customerbalance             desc='The balance of the Customer, not including sub-customers.'/>" +
        "<output name=parentname                  desc='This is a reference to a parent Customer.'/>" +
        "<output name=parentid                    desc='This is a reference to a parent Customer.'/>" +
        "<output name=preferredpaymentmethodname  desc='This is a reference to the preferred payment method for the Customer.'/>" +
        "<output name=preferredpaymentmethodid    desc='This is a reference to the preferred payment method for the Customer.'/>" +
        "<output name=resalenumber                desc='The resale number of the Customer, if he/she has one.'/>" +
        "<output name=salesrep                    desc='A reference to a sales rep for the Customer.'/>" +
        "<output name=salesrepid                  desc='A reference to a sales rep for the Customer.'/>" +
        "<output name=isactive                    desc='Whether or not entity is active.'/>" +
        "<output name=currencyname                desc='The name of the type of currency being used.'/>" +
        "<output name=currencyid                  desc='The unique id of the type of currency being used.'/>" +
        "<output name=terms                       desc='A reference to terms of payment for this Customer. A typical example might be \"2% 10 Net 60\", i.e.'/>" +
        "<output name=termsid                     desc='A reference to terms of payment for this Customer.'/>" +
        "<output name=taxcode                     desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
        "<output name=taxcodeid                   desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
        "<output name=taxitem                     desc='A sales tax item refers to a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
        "<output name=taxitemid                   desc='A sales tax item refers to a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
        "<output name=salestaxcountry             desc='Identifies the country collecting applicable sales taxes. Only available in international editons of QuickBooks.'/>" +
        "<output name=pricelevel                  desc='Reference to a price level for the customer.'/>" +
        "<output name=pricelevelid                desc='Reference to a price level for the customer.'/>" +
        "<output name=creditlimit                 desc='The credit limit for this customer.'/>" +
        "<output name=type                        desc='CustomerType refers to a predefined customer type within QuickBooks.'/>" +
        "<output name=typeid                      desc='CustomerType refers to a predefined customer type within QuickBooks.'/>" +
        "<output name=timecreated                 desc='The time the customer was created.'/>" +
        "<output name=timemodified                desc='The time the customer was modified.'/>" +
        OutCreditCard +
        OutJob +
        GetOutputAddrInfo("billing", "Customer", "billing ") +
        GetOutputAddrInfo("shipping", "Customer", "shipping ") +
        OutCustomField;
        
        #endregion
        
        /// <summary>
        /// Gets the input info for the current Customer type.
        /// </summary>
        protected internal virtual string InCustInfo()
        {
            // Assembles the input descriptor as one concatenated run of <input> entries, and a
            // subclass can override it to return a different list. The ship-to entries end in #
            // and match the per-row inputs that GetShipToAddr reads by index. shiptobehavior# is
            // appended only when GetJobType reports an Update, because only the Update path of
            // GetShipToAddr reads per-row behaviors.
            string tempstr;
            tempstr = "<input name=accountnumber             desc='The account number of the customer.'/>" +
                "<input name=firstname                 desc='The first name of the customer.'/>" +
                "<input name=lastname                  desc='The last name of the customer.'/>" +
                "<input name=salutation                desc='A salutation, such as Mr., Mrs., etc.'/>" +
                "<input name=middleinitial             desc='A middle initial.'/>" +
                "<input name=company                   desc='The name of the company.'/>" +
                "<input name=contact                   desc='The name of the main contact person for the customer.'/>" +
                "<input name=alternatecontact          desc='The name of an alternate contact person for the customer.'/>" +
                "<input name=printas                   desc='The name print on check. This field only works for QuickBooks Online.'/>" +
                "<input name=phone                     desc='The main telephone number for the customer.'/>" +
                "<input name=fax                       desc='The Fax number number for the customer.'/>" +
                "<input name=alternatephone            desc='The alternate telephone number for the customer.'/>" +
                "<input name=cc                       desc='The email address for communicating with the customer.'/>" +
                "<input name=email                     desc='A cc email associated witht he customer.'/>" +
                "<input name=isactive                  desc='Boolean indicating whether or not entity is active.'/>" +
                "<input name=resalenumber              desc='The resale number of the Customer, if he/she has one.'/>" +
                "<input name=salesrep              desc='A reference to a sales rep for the Customer.'/>" +
                "<input name=salesrepid                desc='A reference to a sales rep for the Customer.'/>" +
                "<input name=parentname                desc='This is a reference to a parent Customer.'/>" +
                "<input name=parentid                  desc='This is a reference to a parent Customer.'/>" +

                "<input name=currencyname              desc='The name of the type of currency being used.'/>" +
                "<input name=currencyid                desc='The unique id of the type of currency being used.'/>" +
                "<input name=terms                     desc='A reference to terms of payment for this Customer. A typical example might be \"2% 10 Net 60\", i.e.'/>" +
                "<input name=termsid                   desc='A reference to terms of payment for this Customer.'/>" +
                "<input name=taxcode                   desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
                "<input name=taxcodeid                 desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
                "<input name=taxitem                   desc='A sales tax item refers to a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
                "<input name=taxitemid                 desc='A sales tax item refers to a single sales tax that is collected at a specified rate and paid to a single agency.'/>" +
                "<input name=salestaxcountry           desc='Identifies the country collecting applicable sales taxes. Only available in international editons of QuickBooks.'/>" +
                "<input name=pricelevel                desc='Reference to a price level for the customer.'/>" +
                "<input name=pricelevelid              desc='Reference to a price level for the customer.'/>" +
                "<input name=creditlimit               desc='The credit limit for this customer. If it is equal to 0, there is no credit limit.'/>" +

                "<input name=type                      desc='CustomerType refers to a predefined customer type within QuickBooks. Typical customer types, if defined, might be \"Commercial\", \"Residential\", etc.'/>" +
                "<input name=typeid                    desc='CustomerType refers to a predefined customer type within QuickBooks.'/>" +

                "<input name=notes                     desc='Notes on this customer.'/>" +
                "<input name=notesaggregate            desc='AdditionalNotesAggregate for this customer.'/>" +
                "<input name=preferreddeliverymethod   desc='The customers preferred delivery method. Enter Email, Fax, or None.'/>" +
                "<input name=preferredpaymentmethodname desc='This is a reference to the preferred payment method for the Customer.'/>" +
                "<input name=preferredpaymentmethodid   desc='This is a reference to the preferred payment method for the Customer.'/>" +
                InCreditCard +
                InJob +
                GetInputAddrInfo("billing", "Customer", "billing ") +
                GetInputAddrInfo("shipping", "Customer", "shipping ") +
                "<input name=shiptoname#               desc='Name of the shipping address in QuickBooks.'/>" +
                "<input name=shiptoaddr1#              desc='First line of the shipping address.'/>" +
                "<input name=shiptoaddr2#              desc='Second line of the shipping address.'/>" +
                "<input name=shiptoaddr3#              desc='Third line of the shipping address.'/>" +
                "<input name=shiptoaddr4#              desc='Forth line of the shipping address.'/>" +
                "<input name=shiptoaddr5#              desc='Fifth line of the shipping address.'/>" +
                "<input name=shiptocity#               desc='City name for the shipping address of the customer.'/>" +
                "<input name=shiptostate#              desc='State name for the shipping address of the customer.'/>" +
                "<input name=shiptopostalcode#         desc='Postal code for the shipping address of the customer.'/>" +
                "<input name=shiptocountry#            desc='Country for the shipping address of the customer.'/>" +
                "<input name=shiptonote#               desc='Note for the shipping address of the customer.'/>" +
                "<input name=shiptodefaultshipto#      desc='Boolean indicating if this shipping address is the default shipping address for the customer.'/>" +
                (GetJobType() == JobType.Update ? "<input name=shiptobehavior#  desc='The behavior for the item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "");
            // The string is rebuilt on every call, so it follows the job type current at the time
            // of the call.
            return tempstr;
        }

        /// <summary>
        /// Retreives typical data for a Customer.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        protected internal void GetData(RSBContext ctx, ECustomer customer)
        {
            // Copies each supplied input onto the customer. An input for which GetInput returns
            // null counts as absent and leaves the customer's value untouched, while an empty
            // string is passed on as given unless a rule below says otherwise. Fields with a typed
            // setter use it; the rest are sent as "Key=value" strings through Config, with the
            // input appended raw after the equals sign. Any exception is rethrown wrapped in a
            // ProviderException, so callers see one exception type.
            try
            {
                // Holds the lower-cased preferred delivery method, which is compared further down.
                string status = "";
                // Account number, name, company and contact each map straight to a typed setter.
                if (ctx.GetInput("accountnumber") != null)
                {
                    customer.SetAccountNumber(ctx.GetInput("accountnumber"));
                }
                if (ctx.GetInput("name") != null)
                {
                    customer.SetName(ctx.GetInput("name"));
                }
                if (ctx.GetInput("company") != null)
                {
                    customer.SetCompany(ctx.GetInput("company"));
                }
                if (ctx.GetInput("contact") != null)
                {
                    customer.SetContact(ctx.GetInput("contact"));
                }
                if (ctx.GetInput("firstname") != null)
                {
                    // FirstName, LastName, Salutation and MiddleInitial are set through Config
                    // rather than typed setters, as are PrintAs and Cc below.
                    customer.Config("FirstName=" + ctx.GetInput("firstname"));
                }
                if (ctx.GetInput("lastname") != null)
                {
                    customer.Config("LastName=" + ctx.GetInput("lastname"));
                }
                if (ctx.GetInput("salutation") != null)
                {
                    customer.Config("Salutation=" + ctx.GetInput("salutation"));
                }
                if (ctx.GetInput("middleinitial") != null)
                {
                    customer.Config("MiddleInitial=" + ctx.GetInput("middleinitial"));
                }
                if (ctx.GetInput("alternatecontact") != null)
                {
                    customer.SetAlternateContact(ctx.GetInput("alternatecontact"));
                }
                if (ctx.GetInput("printas") != null)
                {
                    customer.Config("PrintAs=" + ctx.GetInput("printas"));
                }
                if (ctx.GetInput("phone") != null)
                {
                    customer.SetPhone(ctx.GetInput("phone"));
                }
                if (ctx.GetInput("alternatephone") != null)
                {
                    customer.SetAlternatePhone(ctx.GetInput("alternatephone"));
                }
                if (ctx.GetInput("fax") != null)
                {
                    customer.SetFax(ctx.GetInput("fax"));
                }
                if (ctx.GetInput("email") != null)
                {
                    customer.SetEmail(ctx.GetInput("email"));
                }
                if (ctx.GetInput("cc") != null)
                {
                    customer.Config("Cc=" + ctx.GetInput("cc"));
                }

                // The credit limit string is handed over as is; this method does no numeric check
                // on it.
                if (ctx.GetInput("creditlimit") != null)
                {
                    customer.SetCreditLimit(ctx.GetInput("creditlimit"));
                }

                // Customer type, sales rep, parent, tax code and tax item can each be given by
                // name and by id. When both are supplied, both are passed on and nothing checks
                // that they agree.
                if (ctx.GetInput("type") != null)
                {
                    customer.SetCustomerType(ctx.GetInput("type"));
                }
                if (ctx.GetInput("typeid") != null)
                {
                    customer.SetCustomerTypeId(ctx.GetInput("typeid"));
                }
                if (ctx.GetInput("resalenumber") != null)
                {
                    customer.SetResaleNumber(ctx.GetInput("resalenumber"));
                }
                if (ctx.GetInput("salesrep") != null)
                {
                    customer.SetSalesRep(ctx.GetInput("salesrep"));
                }
                if (ctx.GetInput("salesrepid") != null)
                {
                    customer.SetSalesRepId(ctx.GetInput("salesrepid"));
                }
                if (ctx.GetInput("parentname") != null)
                {
                    customer.SetParentName(ctx.GetInput("parentname"));
                }
                if (ctx.GetInput("parentid") != null)
                {
                    customer.SetParentId(ctx.GetInput("parentid"));
                }
                if (ctx.GetInput("taxcode") != null)
                {
                    customer.SetTaxCodeName(ctx.GetInput("taxcode"));
                }
                if (ctx.GetInput("taxcodeid") != null)
                {
                    customer.SetTaxCodeId(ctx.GetInput("taxcodeid"));
                }
                if (ctx.GetInput("taxitem") != null)
                {
                    customer.SetTaxItemName(ctx.GetInput("taxitem"));
                }
                if (ctx.GetInput("taxitemid") != null)
                {
                    customer.SetTaxItemId(ctx.GetInput("taxitemid"));
                }
                // Sales tax country, price level and currency are Config-only settings, written by
                // name and by id where both exist.
                if (ctx.GetInput("salestaxcountry") != null)
                {
                    customer.Config("SalesTaxCountry=" + ctx.GetInput("salestaxcountry"));
                }
                if (ctx.GetInput("pricelevel") != null)
                {
                    customer.Config("PriceLevelName=" + ctx.GetInput("pricelevel"));
                }
                if (ctx.GetInput("pricelevelid") != null)
                {
                    customer.Config("PriceLevelId=" + ctx.GetInput("pricelevelid"));
                }
                // Terms are skipped when the input is an empty string and the runtime license text
                // contains "connectionticket" in any letter case. With any other license an empty
                // string still reaches SetTermsName. So terms "Net 30" is always set, while terms
                // "" is dropped only under such a license.
                if (ctx.GetInput("terms") != null && !((customer.GetRuntimeLicense().ToLower().IndexOf("connectionticket") != -1) && (ctx.GetInput("terms").Equals(""))))
                {
                    customer.SetTermsName(ctx.GetInput("terms"));
                }
                // Same rule as for terms, applied to termsid.
                if (ctx.GetInput("termsid") != null && !((customer.GetRuntimeLicense().ToLower().IndexOf("connectionticket") != -1) && (ctx.GetInput("termsid").Equals(""))))
                {
                    customer.SetTermsId(ctx.GetInput("termsid"));
                }
                if (ctx.GetInput("currencyname") != null)
                {
                    customer.Config("CurrencyName=" + ctx.GetInput("currencyname"));
                }
                if (ctx.GetInput("currencyid") != null)
                {
                    customer.Config("CurrencyId=" + ctx.GetInput("currencyid"));
                }
                // Unlike the other fields, isactive must be non-empty before it is read. It is
                // converted with RSBUtils.GetAsBool before SetIsActive.
                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
                {
                    customer.SetIsActive(RSBUtils.GetAsBool(ctx.GetInput("isactive")));
                }
                
                // Credit card fields: expiry month and year are converted with RSBUtils.GetAsInt,
                // and the rest are passed as strings. The card postal code goes to SetPostalCode
                // on the customer.
                if (ctx.GetInput("creditcardaddress") != null)
                {
                    customer.SetCreditCardAddress(ctx.GetInput("creditcardaddress"));
                }
                if (ctx.GetInput("creditcardexpmonth") != null)
                {
                    customer.SetCreditCardExpMonth(RSBUtils.GetAsInt(ctx.GetInput("creditcardexpmonth")));
                }
                if (ctx.GetInput("creditcardexpyear") != null)
                {
                    customer.SetCreditCardExpYear(RSBUtils.GetAsInt(ctx.GetInput("creditcardexpyear")));
                }
                if (ctx.GetInput("creditcardnameoncard") != null)
                {
                    customer.SetCreditCardNameOnCard(ctx.GetInput("creditcardnameoncard"));
                }
                if (ctx.GetInput("creditcardnumber") != null)
                {
                    customer.SetCreditCardNumber(ctx.GetInput("creditcardnumber"));
                }
                if (ctx.GetInput("creditcardpostalcode") != null)
                {
                    customer.SetPostalCode(ctx.GetInput("creditcardpostalcode"));
                }
                // Job fields go through Config, and the three job dates are first passed through
                // NormalizeDate from the base class.
                if (ctx.GetInput("jobstatus") != null)
                {
                    customer.Config("JobStatus=" + ctx.GetInput("jobstatus"));
                }
                if (ctx.GetInput("jobstartdate") != null)
                {
                    customer.Config("JobStartDate=" + NormalizeDate(ctx.GetInput("jobstartdate")));
                }
                if (ctx.GetInput("jobprojectedenddate") != null)
                {
                    customer.Config("JobProjectedEndDate=" + NormalizeDate(ctx.GetInput("jobprojectedenddate")));
                }
                if (ctx.GetInput("jobenddate") != null)
                {
                    customer.Config("JobEndDate=" + NormalizeDate(ctx.GetInput("jobenddate")));
                }
                if (ctx.GetInput("jobdescription") != null)
                {
                    customer.Config("JobDescription=" + ctx.GetInput("jobdescription"));
                }
                // Notes map to SetNotes. The separate list of additional notes comes from the
                // repeated note inputs and is handled by GetNotesAggregate, not here.
                if (ctx.GetInput("notes") != null)
                {
                    customer.SetNotes(ctx.GetInput("notes"));
                }
                if (ctx.GetInput("preferreddeliverymethod") != null)
                {
                    // Matching ignores case because the value is lower-cased first, and the value
                    // written uses a fixed spelling: "EMAIL" becomes
                    // PreferredDeliveryMethod=Email. Any value other than fax, email or none is
                    // silently ignored and leaves the setting unchanged.
                    status = ctx.GetInput("preferreddeliverymethod").ToLower();
                    if (status.Equals("fax"))
                    {
                        customer.Config("PreferredDeliveryMethod=Fax");
                    }
                    else if (status.Equals("email"))
                    {
                        customer.Config("PreferredDeliveryMethod=Email");
                    }
                    else if (status.Equals("none"))
                    {
                        customer.Config("PreferredDeliveryMethod=None");
                    }
                }
                // The preferred payment method name and id are taken as given, without the case
                // mapping used for the delivery method.
                if (ctx.GetInput("preferredpaymentmethodname") != null)
                {
                    customer.Config("PreferredPaymentMethodName=" + ctx.GetInput("preferredpaymentmethodname"));
                }
                if (ctx.GetInput("preferredpaymentmethodid") != null)
                {
                    customer.Config("PreferredPaymentMethodId=" + ctx.GetInput("preferredpaymentmethodid"));
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }

        /// <summary>
        /// Gets the values of a note aggregate for a customer.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        protected internal void GetNotesAggregate(RSBContext ctx, ECustomer customer)
        {
            try
            {
                // Reads the repeated note inputs. In Add mode the list is written from index 0. In
                // Update mode the notes already on the customer are kept, counted from
                // AdditionalNotesCount with 0 as the fallback, and each row either replaces one of
                // them or is appended after them.
                int count = ctx.GetInputCount("note");
                int existingCount = StringHelper.ToInt(customer.Config("AdditionalNotesCount"), 0);
                // Counts the notes appended so far in this call, so consecutive additions get
                // consecutive slots after the existing ones.
                int newNodeCount = 0;
                for (int i = 0; i < count; i++)
                {
                    // The job type is checked on each row, and a job type other than Add or Update
                    // leaves the notes untouched.
                    if (GetJobType() == JobType.Add)
                    {
                        // The count is raised before each slot is written and ends at the number
                        // of note inputs. For example, three notes leave AdditionalNotesCount=3
                        // and slots 0 to 2. Each slot holds only a <Note> element with the escaped
                        // text, and a null note becomes empty.
                        customer.Config($"AdditionalNotesCount={i + 1}");
                        customer.Config($"AdditionalNotesAggregate[{i}]=<Note>{StringHelper.EscapeXml(ctx.GetInput("note", i) ?? "")}</Note>");
                    }
                    else if (GetJobType() == JobType.Update)
                    {
                        // The behavior and target id are read at the same row index i as the note
                        // text.
                        string colBehavior = ctx.GetInput("notebehavior", i);
                        string noteIdStr = ctx.GetInput("noteid", i);
                        // A noteid that is not a number (read as -1), is negative, or lies past
                        // the last existing slot cannot name an existing note, so the row becomes
                        // an ADD whatever notebehavior says. With 2 existing notes, ids 0 and 1
                        // keep their behavior, while 2 or "x" become ADD.
                        if ((StringHelper.ToInt(noteIdStr, -1) < 0) || (StringHelper.ToInt(noteIdStr, -1) > existingCount - 1))
                        {
                            colBehavior = "ADD";
                        }
                        if (colBehavior == "ADD")
                        {
                            // New notes go after the existing ones. With 2 existing notes, the
                            // first addition lands in slot 2 with NoteID 2 and count 3, and the
                            // next in slot 3 with count 4. The NoteID written always equals the
                            // slot index.
                            int newCount = existingCount + newNodeCount;
                            newNodeCount += 1;
                            customer.Config($"AdditionalNotesCount={newCount + 1}");
                            customer.Config($"AdditionalNotesAggregate[{newCount}]=<NoteID>{newCount}</NoteID><Note>{StringHelper.EscapeXml(ctx.GetInput("note", i) ?? "")}</Note>");
                        }
                        else if (colBehavior == "UPDATE")
                        {
                            // Overwrites the slot named by noteid with the new text and keeps that
                            // id. Behavior matching is case-sensitive, so a row with a valid
                            // noteid whose behavior is neither "ADD" nor "UPDATE", including a
                            // missing behavior, changes nothing.
                            customer.Config($"AdditionalNotesAggregate[{noteIdStr}]=<NoteID>{noteIdStr}</NoteID><Note>{StringHelper.EscapeXml(ctx.GetInput("note", i) ?? "")}</Note>");
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }
        #region GetShipToAddr
        /// <summary>
        /// Gets the values of a ShipToAddressAggregate for a customer.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        protected internal void GetShipToAddr(RSBContext ctx, ECustomer customer)
        {
            try
            {
                // Collects the names of addresses that an UPDATE row matched or an ADD row
                // created, each followed by a comma. The deleteabsentlines step below keeps only
                // addresses whose name appears in this list.
                string deletedAddrs = "";
                if (GetJobType() == JobType.Add)
                {
                    // In Add mode the number of shiptoname inputs sets the address count, and each
                    // row becomes one aggregate at its own index. Other ship-to inputs on rows
                    // beyond that count are ignored.
                    int addressCount = ctx.GetInputCount("shiptoname");
                    customer.Config("ShipToAddressCount=" + addressCount);
                    for (int i = 0; i < addressCount; i++)
                    {
                        string aggr = GetShipToAggregate(ctx, i);
                        customer.Config($"ShipToAddressAggregate[{i}]={aggr}");
                    }
                }
                else if (GetJobType() == JobType.Update)
                {
                    // In Update mode the customer's current aggregates are loaded into a list
                    // first, so rows can delete, edit or append entries before the whole list is
                    // written back. Each EAddress serves only as a holder: its Address1 slot
                    // carries one full aggregate string, unchanged.
                    int existingCount = StringHelper.ParseInt(customer.Config("ShipToAddressCount"));
                    LineItemGroupList addresses = new LineItemGroupList();
                    for (int i = 0; i < existingCount; i++)
                    {
                        EAddress addrObj = new EAddress();
                        addrObj.SetAddress1(customer.Config($"ShipToAddressAggregate[{i}]"));
                        addresses.Add(addrObj);
                    }
                    // The loop is driven by the count of shiptobehavior inputs. Each behavior is
                    // matched case-sensitively against DELETE, UPDATE and ADD, and a row with any
                    // other value is skipped.
                    int argsCount = ctx.GetInputCount("shiptobehavior");
                    for (int i = 0; i < argsCount; i++)
                    {
                        string addrBehavior = ctx.GetInput("shiptobehavior", i);
                        if (addrBehavior.Equals("DELETE"))
                        {
                            // Removes only the first address whose Name element exactly equals
                            // this row's shiptoname; if none matches, the row has no effect.
                            string addrFileAs = ctx.GetInput("shiptoname", i);
                            for (int j = 0; j < addresses.GetCount(); j++)
                            {
                                EAddress addrObj = (EAddress)addresses.GetItem(j);
                                String addrName = addrObj.GetAddress1();
                                // The name is taken from the Name element inside the stored
                                // aggregate, and the comparison is exact and case-sensitive.
                                if (addrFileAs.Equals(GetXMLValue(addrName, "Name")))
                                {
                                    addresses.RemoveAt(j);
                                    break;
                                }
                            }
                        }
                        else if (addrBehavior.Equals("UPDATE"))
                        {
                            // Looks for the first address with the same name. A match is handled
                            // in place and recorded as kept. With no match the row is appended as
                            // a new aggregate built from its inputs.
                            string addrFileAs = ctx.GetInput("shiptoname", i);
                            bool addExisting = false;
                            for (int j = 0; j < addresses.GetCount(); j++)
                            {
                                EAddress addrObj = (EAddress)addresses.GetItem(j);
                                string addrName = addrObj.GetAddress1();
                                if (addrFileAs.Equals(GetXMLValue(addrName, "Name")))
                                {
                                    // On a match, each non-empty per-row input is applied to the
                                    // holder object, and empty inputs leave the holder as it was.
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr1", i)))
                                    {
                                        addrObj.SetState(ctx.GetInput("shiptoaddr1", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr2", i)))
                                    {
                                        addrObj.SetPostalCode(ctx.GetInput("shiptoaddr2", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr3", i)))
                                    {
                                        addrObj.SetCountry(ctx.GetInput("shiptoaddr3", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr4", i)))
                                    {
                                        addrObj.SetName(ctx.GetInput("shiptoaddr4", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr5", i)))
                                    {
                                        addrObj.SetPhone(ctx.GetInput("shiptoaddr5", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptocity", i)))
                                    {
                                        addrObj.SetAddress2(ctx.GetInput("shiptocity", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptostate", i)))
                                    {
                                        addrObj.SetContact(ctx.GetInput("shiptostate", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptocountry", i)))
                                    {
                                        addrObj.SetCity(ctx.GetInput("shiptocountry", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptopostalcode", i)))
                                    {
                                        addrObj.SetEmail(ctx.GetInput("shiptopostalcode", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptonote", i)))
                                    {
                                        addrObj.SetFax(ctx.GetInput("shiptonote", i));
                                    }
                                    if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptodefaultshipto", i)))
                                    {
                                        addrObj.LookupField("DefaultShipTo=" + ctx.GetInput("shiptodefaultshipto", i));
                                    }
                                    // Setting the flag prevents the fallback append below, and the
                                    // recorded name keeps this address through the
                                    // deleteabsentlines step.
                                    addExisting = true;
                                    deletedAddrs += addrFileAs + ",";
                                    break;
                                }
                            }
                            if (!addExisting)
                            {
                                EAddress addrObj = new EAddress();
                                // An unmatched UPDATE row is appended, but unlike an ADD row its
                                // name is not added to deletedAddrs.
                                addrObj.SetAddress1(GetShipToAggregate(ctx, i));
                                addresses.Add(addrObj);
                            }
                        }
                        else if (addrBehavior.Equals("ADD"))
                        {
                            // Always appends, even when an address with the same name already
                            // exists, and records the name as kept.
                            EAddress addrObj = new EAddress();
                            addrObj.SetAddress1(GetShipToAggregate(ctx, i));
                            deletedAddrs += ctx.GetInput("shiptoname", i) + ",";
                            addresses.Add(addrObj);
                        }
                    }
                    if (GetJobType() == JobType.Update)
                    {
                        // When deleteabsentlines contains customershippingaddresses in any letter
                        // case, every address whose LookupField("Name") value is missing from the
                        // kept list is dropped from the list.
                        if (!StringHelper.IsNullOrEmpty(ctx.GetInput("deleteabsentlines")))
                        {
                            string restoreAbsentLines = ctx.GetInput("deleteabsentlines").ToLower();
                            if (restoreAbsentLines.Contains("customershippingaddresses"))
                            {
                                for (int i = 0; i < addresses.GetCount(); i++)
                                { 
                                    EAddress addrObj = (EAddress)addresses.GetItem(i);
                                    string shippingLoc = addrObj.LookupField("Name");
                                    // Both sides are wrapped in commas so a name matches only as a
                                    // whole entry. With kept list "Home,Office," the searched text
                                    // is ",Home,Office,", so ",Office," is found while ",Off," is
                                    // not.
                                    if (("," + deletedAddrs).IndexOf("," + shippingLoc + ",") == -1)
                                    {
                                        addresses.RemoveAt(i);
                                        // RemoveAt shifts later entries down one place, so the
                                        // index steps back to examine the entry that moved into
                                        // this slot.
                                        i--;
                                    }
                                }
                            }
                        }
                    }
                    // The count and slots are rewritten from the list, so deletions close up the
                    // numbering from 0. For example, deleting the second of three addresses leaves
                    // count 2, with the former third address now in slot 1.
                    customer.Config($"ShipToAddressCount={addresses.GetCount()}");
                    for (int i = 0; i < addresses.GetCount(); i++)
                    {
                        EAddress addrObj = (EAddress)addresses.GetItem(i);
                        customer.Config($"ShipToAddressAggregate[{i}]={addrObj.GetAddress1()}");
                    }
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }

        /// <summary>
        /// Generates the aggregate input for a Ship To Address.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="index"></param>
        protected internal string GetShipToAggregate(RSBContext ctx, int index)
        {
            // Builds one address aggregate for row index as concatenated XML elements in a fixed
            // order: Name, Addr1 to Addr5, City, State, PostalCode, Country, Note, DefaultShipTo.
            // Each value is escaped, and each empty or missing input is left out. A row with only
            // name "Home" and city "Reno" gives "<Name>Home</Name><City>Reno</City>", and a row
            // with no values gives the empty string. There is no enclosing element.
            string aggregate = "";
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoname", index)))
            {
                aggregate += "<Name>" + StringHelper.EscapeXml(ctx.GetInput("shiptoname", index)) + "</Name>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr1", index)))
            {
                aggregate += "<Addr1>" + StringHelper.EscapeXml(ctx.GetInput("shiptoaddr1", index)) + "</Addr1>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr2", index)))
            {
                aggregate += "<Addr2>" + StringHelper.EscapeXml(ctx.GetInput("shiptoaddr2", index)) + "</Addr2>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr3", index)))
            {
                aggregate += "<Addr3>" + StringHelper.EscapeXml(ctx.GetInput("shiptoaddr3", index)) + "</Addr3>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr4", index)))
            {
                aggregate += "<Addr4>" + StringHelper.EscapeXml(ctx.GetInput("shiptoaddr4", index)) + "</Addr4>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptoaddr5", index)))
            {
                aggregate += "<Addr5>" + StringHelper.EscapeXml(ctx.GetInput("shiptoaddr5", index)) + "</Addr5>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptocity", index)))
            {
                aggregate += "<City>" + StringHelper.EscapeXml(ctx.GetInput("shiptocity", index)) + "</City>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptostate", index)))
            {
                aggregate += "<State>" + StringHelper.EscapeXml(ctx.GetInput("shiptostate", index)) + "</State>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptopostalcode", index)))
            {
                aggregate += "<PostalCode>" + StringHelper.EscapeXml(ctx.GetInput("shiptopostalcode", index)) + "</PostalCode>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptocountry", index)))
            {
                aggregate += "<Country>" + StringHelper.EscapeXml(ctx.GetInput("shiptocountry", index)) + "</Country>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptonote", index)))
            {
                aggregate += "<Note>" + StringHelper.EscapeXml(ctx.GetInput("shiptonote", index)) + "</Note>";
            }
            if (!StringHelper.IsNullOrEmpty(ctx.GetInput("shiptodefaultshipto", index)))
            {
                // DefaultShipTo is written as the literal true or false. StringHelper.GetAsBool is
                // called with false as its fallback value.
                if (StringHelper.GetAsBool(ctx.GetInput("shiptodefaultshipto", index), false))
                {
                    aggregate += "<DefaultShipTo>true</DefaultShipTo>";
                }
                else
                {
                    aggregate += "<DefaultShipTo>false</DefaultShipTo>";
                }
            }
            return aggregate;
        }
        #endregion

        /// <summary>
        /// Applies repeated customfield_name and customfield_value pairs to an existing customer,
        /// identified by its Id.
        /// </summary>
        protected internal void UpdateCustomFields(RSBContext ctx, ECustomer customer)
        {
            // Custom fields are applied only when at least one customfield_name input exists, and
            // the customer is reloaded by its Id before any are added. Rows with an empty name are
            // skipped, and a missing value is sent as an empty string rather than null.
            int customFieldCount = ctx.GetInputCount("customfield_name");
            bool foundCustomField = false;
            if (customFieldCount > 0)
            {
                customer.Refresh(customer.GetId());
            }
            for (int i = 0; i < customFieldCount; i++)
            {
                string customFieldName = ctx.GetInput("customfield_name", i);
                if (!StringHelper.IsNullOrEmpty(customFieldName))
                {
                    string customFieldValue = ctx.GetInput("customfield_value", i);
                    customFieldValue = customFieldValue == null ? "" : customFieldValue;
                    customer.AddCustomField(customFieldName, customFieldValue);
                    foundCustomField = true;
                }
            }
            // A second reload happens only if a field was actually added, so a request whose names
            // were all empty costs one reload rather than two.
            if (foundCustomField)
            {
                customer.Refresh(customer.GetId());
            }
        }

        #region PushCustomer
        /// <summary>
        /// Pushes common Customer output data to the response stream.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        protected internal void PushCustomer(RSBContext ctx, ECustomer customer)
        {
            // Uses an empty string as the row counter.
            PushCustomer(ctx, customer, "");
        }
        /// <summary>
        /// Main output path. outCounter is copied into rows@next on every row pushed, here or in
        /// the push helpers.
        /// </summary>
        protected internal void PushCustomer(RSBContext ctx, ECustomer customer, string outCounter)
        {
            try
            {
                // Logs the response aggregate when a log file was requested.
                LogResponse(ctx, customer);
                // outputitem chooses the row shape: "shipto" gives one row per ship-to address and
                // "note" gives one row per note, each row also carrying all customer fields. Any
                // other value, or none, gives a single row. Matching is case-sensitive. With
                // "shipto" or "note" and an empty list, nothing is pushed for this customer.
                string customerOption = ctx.GetInput("outputitem");
                if (!StringHelper.IsNullOrEmpty(customerOption) && customerOption.Equals("shipto"))
                {
                    //If user only wants ship-to output.
                    PushShipToOutput(ctx, customer, true, outCounter);
                }
                else if (!StringHelper.IsNullOrEmpty(customerOption) && customerOption.Equals("note"))
                {
                    PushNoteOutput(ctx, customer, true, outCounter);
                }
                else
                {
                    // In the single-row case the list outputs are set without pushing. The
                    // customer fields are then added, and the row is pushed once with rows@next
                    // set to the counter.
                    PushShipToOutput(ctx, customer, false, outCounter);
                    PushNoteOutput(ctx, customer, false, outCounter);
                    PushEntity(ctx, customer);
                    ctx.SetOutput("rows@next", outCounter);
                    ctx.PushItem();
                }
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
        }

        /// <summary>
        /// Pushes the Ship To Address output for a customer.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        /// <param name="pushNow"></param>
        private void PushShipToOutput(RSBContext ctx, ECustomer customer, bool pushNow, string counter)
        {
            // Walks the ShipToAddressCount aggregates and copies each tag into the matching
            // shipto*# output through GetXMLValue; a tag missing from an aggregate yields an empty
            // string. When pushNow is set, each address is completed with the customer fields and
            // pushed as its own row.
            int addrCount = StringHelper.ParseInt(customer.Config("ShipToAddressCount"));
            for (int i = 0; i < addrCount; i++)
            {
                string addrAggregate = customer.Config($"ShipToAddressAggregate[{i}]");
                ctx.SetOutput("shiptoname#", GetXMLValue(addrAggregate, "Name"));
                ctx.SetOutput("shiptoaddr1#", GetXMLValue(addrAggregate, "Addr1"));
                ctx.SetOutput("shiptoaddr2#", GetXMLValue(addrAggregate, "Addr2"));
                ctx.SetOutput("shiptoaddr3#", GetXMLValue(addrAggregate, "Addr3"));
                ctx.SetOutput("shiptoaddr4#", GetXMLValue(addrAggregate, "Addr4"));
                ctx.SetOutput("shiptoaddr5#", GetXMLValue(addrAggregate, "Addr5"));
                ctx.SetOutput("shiptocity#", GetXMLValue(addrAggregate, "City"));
                ctx.SetOutput("shiptostate#", GetXMLValue(addrAggregate, "State"));
                ctx.SetOutput("shiptopostalcode#", GetXMLValue(addrAggregate, "PostalCode"));
                ctx.SetOutput("shiptocountry#", GetXMLValue(addrAggregate, "Country"));
                ctx.SetOutput("shiptonote#", GetXMLValue(addrAggregate, "Note"));
                ctx.SetOutput("shiptodefaultshipto#", GetXMLValue(addrAggregate, "DefaultShipTo"));
                if (pushNow)
                {
                    PushEntity(ctx, customer);
                    ctx.SetOutput("rows@next", counter);
                    ctx.PushItem();
                }
            }
        }

        /// <summary>
        /// Pushes the Additional Notes Aggregate output for a customer.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        /// <param name="pushNow"></param>
        private void PushNoteOutput(RSBContext ctx, ECustomer customer, bool pushNow, string counter)
        {
            // Same pattern for notes: each AdditionalNotesAggregate slot is split into noteid# and
            // note#. When pushNow is set, each note becomes a separate row that also carries the
            // customer fields.
            int notesCount = StringHelper.ParseInt(customer.Config("AdditionalNotesCount"));
            for (int i = 0; i < notesCount; i++)
            {
                string notesAggregate = customer.Config($"AdditionalNotesAggregate[{i}]");
                ctx.SetOutput("noteid#", GetXMLValue(notesAggregate, "NoteID"));
                ctx.SetOutput("note#", GetXMLValue(notesAggregate, "Note"));
                if (pushNow)
                {
                    PushEntity(ctx, customer);
                    ctx.SetOutput("rows@next", counter);
                    ctx.PushItem();
                }
            }
        }
        #endregion

        /// <summary>
        /// Extracts one element's text from an aggregate by plain string search rather than an XML
        /// parser, so it also works on the unrooted fragments built by GetShipToAggregate and
        /// GetNotesAggregate. Only the first opening tag and the first closing tag of that name are
        /// considered.
        /// </summary>
        private string GetXMLValue(string XMLToParse, string xmlName)
        {
            string trimmedData = "";

            // If the opening tag is missing, IndexOf gives -1 and startPos becomes the tag length
            // minus 1. A missing closing tag makes endPos -1, which fails the test below and
            // leaves the result empty. In "<Name>Home</Name>", startPos is 0+6=6 and endPos is 10,
            // so "Home" is taken. In "<Name></Name>" both are 6, so nothing is taken.
            int startPos = (XMLToParse.IndexOf("<" + xmlName + ">")) + ("<" + xmlName + ">").Length;
            int endPos = XMLToParse.IndexOf("</" + xmlName + ">");
            if (endPos > startPos)
            {
                // StringUtil.Substring receives the start and end positions found above.
                trimmedData = StringUtil.Substring(XMLToParse, startPos, endPos);
            }
            // The extracted text, or the empty string, is then run through
            // StringHelper.UnescapeXml before it is returned.
            trimmedData = StringHelper.UnescapeXml(trimmedData);
            return trimmedData;
        }

        /// <summary>
        /// Pushes the common Customer data back to the response stream.
        /// </summary>
        /// <param name="ctx"></param>
        /// <param name="customer"></param>
        protected internal void PushEntity(RSBContext ctx, ECustomer customer)
        {
            // Sets every customer output column from the ECustomer, using typed getters or Config
            // keys. timecreated and timemodified are set only when non-empty, and a null balance
            // or customerbalance becomes an empty string.
            LogResponse(ctx, customer);
            ctx.SetOutput("accountnumber", customer.GetAccountNumber());
            ctx.SetOutput("id", customer.GetId());
            ctx.SetOutput("name", customer.GetFullName());
            ctx.SetOutput("fullname", customer.Config("FullName"));
            ctx.SetOutput("firstname", customer.Config("FirstName"));
            ctx.SetOutput("middleinitial", customer.Config("MiddleInitial"));
            ctx.SetOutput("lastname", customer.Config("LastName"));
            ctx.SetOutput("salutation", customer.Config("Salutation"));
            ctx.SetOutput("company", customer.GetCompany());
            ctx.SetOutput("contact", customer.GetContact());
            ctx.SetOutput("alternatecontact", customer.GetAlternateContact());
            ctx.SetOutput("printas", customer.Config("PrintAs"));
            ctx.SetOutput("phone", customer.GetPhone());
            ctx.SetOutput("fax", customer.GetFax());
            ctx.SetOutput("alternatephone", customer.GetAlternatePhone());
            ctx.SetOutput("email", customer.GetEmail());
            ctx.SetOutput("cc", customer.Config("Cc"));
            ctx.SetOutput("notes", customer.GetNotes());
            ctx.SetOutput("preferreddeliverymethod", customer.Config("PreferredDeliveryMethod"));
            ctx.SetOutput("balance", customer.GetBalance() ?? "");
            ctx.SetOutput("customerbalance", customer.Config("NonInclusiveBalance") ?? "");
            ctx.SetOutput("preferredpaymentmethodname", customer.Config("PreferredPaymentMethodName"));
            ctx.SetOutput("preferredpaymentmethodid", customer.Config("PreferredPaymentMethodId"));
            // Billing and shipping addresses are expanded by the base-class OutputAddress under
            // the billing and shipping prefixes.
            OutputAddress(ctx, "billing", customer.GetBillAddress());
            OutputAddress(ctx, "shipping", customer.GetShipAddress());
            ctx.SetOutput("sublevel", customer.Config("Sublevel"));
            ctx.SetOutput("editsequence", customer.Config("EditSequence"));
            if (!StringHelper.IsNullOrEmpty(customer.Config("TimeCreated")))
            {
                ctx.SetOutput("timecreated", customer.Config("TimeCreated"));
            }
            if (!StringHelper.IsNullOrEmpty(customer.Config("TimeModified")))
            {
                ctx.SetOutput("timemodified", customer.Config("TimeModified"));
            }
            ctx.SetOutput("creditlimit", customer.GetCreditLimit());
            ctx.SetOutput("type", customer.GetCustomerType());
            ctx.SetOutput("typeid", customer.GetCustomerTypeId());
            ctx.SetOutput("resalenumber", customer.GetResaleNumber());
            ctx.SetOutput("salesrep", customer.GetSalesRep());
            ctx.SetOutput("salesrepid", customer.GetSalesRepId());
            ctx.SetOutput("parentname", customer.GetParentName());
            ctx.SetOutput("parentid", customer.GetParentId());
            ctx.SetOutput("taxcode", customer.GetTaxCodeName());
            ctx.SetOutput("taxcodeid", customer.GetTaxCodeId());
            ctx.SetOutput("taxitem", customer.GetTaxItemName());
            ctx.SetOutput("taxitemid", customer.GetTaxItemId());
            ctx.SetOutput("salestaxcountry", customer.Config("SalesTaxCountry"));
            ctx.SetOutput("pricelevel", customer.Config("PriceLevelName"));
            ctx.SetOutput("pricelevelid", customer.Config("PriceLevelId"));
            ctx.SetOutput("terms", customer.GetTermsName());
            ctx.SetOutput("termsid", customer.GetTermsId());
            ctx.SetOutput("currencyname", customer.Config("CurrencyName"));
            ctx.SetOutput("currencyid", customer.Config("CurrencyId"));
            ctx.SetOutput("isactive", StringHelper.BoolToString(customer.GetIsActive()));

            ctx.SetOutput("creditcardaddress", customer.GetCreditCardAddress());
            // Expiry month and year are turned into strings by appending an empty string.
            ctx.SetOutput("creditcardexpmonth", customer.GetCreditCardExpMonth() + "");
            ctx.SetOutput("creditcardexpyear", customer.GetCreditCardExpYear() + "");
            ctx.SetOutput("creditcardnameoncard", customer.GetCreditCardNameOnCard());
            ctx.SetOutput("creditcardnumber", customer.GetCreditCardNumber());
            ctx.SetOutput("creditcardpostalcode", customer.GetPostalCode());

            // Job columns are emitted only when includejobs is present and RSBUtils.GetAsBool
            // reads it as true. Within that block, the three job dates are also skipped when
            // empty.
            string includeJobs = ctx.GetInput("includejobs");
            if (!StringHelper.IsNullOrEmpty(includeJobs) && RSBUtils.GetAsBool(includeJobs))
            {
                ctx.SetOutput("jobstatus", customer.Config("JobStatus"));
                if (!StringHelper.IsNullOrEmpty(customer.Config("JobStartDate")))
                {
                    ctx.SetOutput("jobstartdate", customer.Config("JobStartDate"));
                }
                if (!StringHelper.IsNullOrEmpty(customer.Config("JobProjectedEndDate")))
                {
                    ctx.SetOutput("jobprojectedenddate", customer.Config("JobProjectedEndDate"));
                }
                if (!StringHelper.IsNullOrEmpty(customer.Config("JobEndDate")))
                {
                    ctx.SetOutput("jobenddate", customer.Config("JobEndDate"));
                }
                ctx.SetOutput("jobdescription", customer.Config("JobDescription"));
                ctx.SetOutput("jobtype", customer.Config("JobTypeName"));
                ctx.SetOutput("jobtypeid", customer.Config("JobTypeId"));
            }
            // Custom field outputs are parsed from the response aggregate last, after all fixed
            // columns are set.
            ParseCustomField(ctx, customer.GetResponseAggregate());
        }

        #region LogRequest/LogResponse

        /// <summary>
        /// Writes the outgoing request to the log file named by the logfile input.
        /// </summary>
        protected internal void LogRequest(RSBContext ctx, ECustomer eobj)
        {
            // Logging runs only when a logfile input is given. Each entry starts on a new line
            // with the timestamp in StringHelper.LogTimeFormat, a tab, the verbosity ("2" when not
            // supplied) and another tab.
            string logFile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logFile))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                {
                    verbosity = "2";
                }
                string dateTime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string addInfo = "\r\n" + dateTime + "\t" + verbosity + "\t";
                // Add and Update entries include the full request aggregate with card numbers
                // masked. Any other job type logs only the class name followed by " request sent".
                if (GetJobType() == JobType.Update)
                {
                    addInfo += "Update request:\r\n" + MaskCardNumber(eobj.GetRequestAggregate()) + "\r\n";
                }
                else if (GetJobType() == JobType.Add)
                {
                    addInfo += "Add request:\r\n" + MaskCardNumber(eobj.GetRequestAggregate()) + "\r\n";
                }
                else
                {
                    addInfo += StringHelper.GetTypeName(this) + " request sent\r\n";
                }
                StringHelper.LogToFile(ctx, addInfo, logFile);
            }
        }

        /// <summary>
        /// Writes the returned response aggregate to the same log file as LogRequest.
        /// </summary>
        protected internal void LogResponse(RSBContext ctx, ECustomer eobj)
        {
            // Same guard and entry header as LogRequest, followed by "Response:" and the masked
            // response aggregate.
            string logFile = ctx.GetInput("logfile");
            if (!StringHelper.IsNullOrEmpty(logFile))
            {
                string verbosity = ctx.GetInput("verbosity");
                if (StringHelper.IsNullOrEmpty(verbosity))
                {
                    verbosity = "2";
                }
                string dateTime = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
                string addInfo = "\r\n" + dateTime + "\t" + verbosity + "\tResponse:\r\n" + MaskCardNumber(eobj.GetResponseAggregate()) + "\r\n";
                StringHelper.LogToFile(ctx, addInfo, logFile);
            }
        }

        /// <summary>
        /// Hides credit card numbers before an aggregate is written to the log.
        /// </summary>
        private static string MaskCardNumber(string aggregate)
        {
            // A null aggregate is returned as null rather than passed to Regex.Replace, which
            // throws on null input.
            if (aggregate == null)
            {
                return aggregate;
            }
            // Replaces the content of every CreditCardNumber element that contains no '<' with
            // four asterisks. "<CreditCardNumber>1234</CreditCardNumber>" becomes
            // "<CreditCardNumber>****</CreditCardNumber>", an empty element is filled the same
            // way, and the rest of the aggregate is left as it was.
            return Regex.Replace(aggregate, "<CreditCardNumber>[^<]*</CreditCardNumber>", "<CreditCardNumber>****</CreditCardNumber>");
        }
        #endregion
    }
}

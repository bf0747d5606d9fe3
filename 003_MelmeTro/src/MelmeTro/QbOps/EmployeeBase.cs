/*
 * Reads and writes employee records for QuickBooks operations through an RSBContext. The static
 * output list and GetInEmplInfo publish the field names the operation accepts and returns. GetData
 * copies context inputs onto an EEmployee, turning enumeration strings into integer codes, and
 * ends with GetEarningsData, which adds, edits or deletes indexed earnings entries according to
 * the job type. PushEmployee logs the response, then reverses the mapping through FillEmployeeData
 * and FillEmployeeEarnings and emits either one row per employee or one row per earnings entry.
 * Each input is stored through a specific EEmployee setter and read back through the matching
 * getter, so the two directions must change together.
 */
using System;
using System.Data.Common;
using System.Data.RSSBus;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Web;
using System.Security.Cryptography.X509Certificates;

using nsoftware.InQB;
using QbXml.Transactions;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Base for employee operations on QBBase. It declares no instance fields of its own, so state
	/// passes through the RSBContext and EEmployee arguments, and behavior branches on GetJobType.
	/// </summary>
	public class EmployeeBase : QBBase
	{
		/// <summary>
		/// Output schema shared by every instance and built once when the type initializes. Names
		/// ending in '#' are the per-earnings values that FillEmployeeEarnings writes for each
		/// item. The address outputs come from GetOutputAddrInfo with an empty prefix, and the
		/// custom-field outputs from OutCustomField are appended last.
		/// </summary>
		public static string OutEmplInfo = @"<output name='accountnumber'                 desc='The account number for this employee.'/>" +
		@"<output name='name'                          desc='The name of the employee.'/>" +
		GetOutputAddrInfo("","Employee") +
		@"<output name='alternatephone'                desc='An alternate phone number for the employee.'/>"+
		@"<output name='earningsid#'                   desc='Id of the employee earnings entry.'/>"+
		@"<output name='earningsrate#'                 desc='Employee Earnings rate. Used for payroll. Format Float.'/>"+
		@"<output name='earningsratepercent#'          desc='Employee Earnings ratepercent. Used for payroll. Format Float.'/>"+
		@"<output name='earningswageid#'               desc='A reference id to the wage. Used for payroll.'/>"+
		@"<output name='earningswagename#'             desc='A reference name to the wage. Used for payroll.'/>"+
		@"<output name='email'                         desc='The email address of the employee.'/>"+
		@"<output name='salutation'                    desc='A salutation, such as Mr., Mrs., etc.'/>"+
		@"<output name='firstname'                     desc='First name of the employee.'/>"+
		@"<output name='middleinitial'                 desc='Middle initial of the employee.'/>"+
		@"<output name='lastname'                      desc='Last name of the employee.'/>"+
		@"<output name='employeetype'                  desc='The type of employee.'/>"+
		@"<output name='gender'                        desc='The gender of the Employee: gMale or gFemale.'/>"+
		@"<output name='hireddate'                     desc='The date the employee was hired.'/>"+
		@"<output name='ssn'                           desc='The social security number for the employee.'/>"+
		@"<output name='isactive'                      desc='This property indicates whether this object is currently enabled for use by QuickBooks.'/>"+
		@"<output name='notes'                         desc='This property may contain any notes you wish to make concerning the transaction.'/>"+
		@"<output name='payperiod'                     desc='Indicates how often employees are paid. The default value is whatever the QuickBooks user has set in the QuickBooks Employee Preferences.'/>"+
		@"<output name='payrollclassid'                desc='A reference to the class into which this employee payroll falls. Id/Name Reference Properties.'/>"+
		@"<output name='payrollclassname'              desc='A reference to the class into which this employee payroll falls. Id/Name Reference Properties.'/>"+
		@"<output name='phone'                         desc='The phone number of the employee.'/>"+
		@"<output name='printas'                       desc='The name to be printed.'/>"+
		@"<output name='mobilephone'                   desc='The employees mobile phone number.'/>"+
		@"<output name='pager'                         desc='The employees pager number.'/>"+
		@"<output name='pagerpin'                      desc='A personal identification number for the employees pager.'/>"+
		@"<output name='fax'                           desc='The employees fax number.'/>"+
		@"<output name='birthdate'                     desc='The employees date of birth.'/>"+
		@"<output name='id'                            desc='A RefId is an alphanumerical identifier assigned by the server whenever an object is added to QuickBooks.'/>"+
		@"<output name='releaseddate'                  desc='The date the employee was released (if he/she was released).'/>"+
		@"<output name='timedataforpaychecks'          desc='Indicates whether time data is used to create paychecks for this employee.'/>"+
		@"<output name='timecreated'                   desc='The time the employee was created.'/>"+
		@"<output name='timemodified'                  desc='The time the employee was modified.'/>"+
		@"<output name='editsequence'                  desc='An identifier for this copy of the object.'/>"+
		@"<output name='sicktimeaccrualperiod'         desc='Sicktime hours accrual period.'/>"+
		@"<output name='sicktimeaccrualstartdate'      desc='Sicktime accrual start date. Minimum QBXMLVersion ""5.0"". The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.'/>"+
		@"<output name='sicktimeaccrued'               desc='Sicktime hours accrued. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. The integrated application has no permission to access personal data. The QuickBooks administrator can grant permission to access personal data through the Integrated Application preferences.'/>"+
		@"<output name='sicktimeavailable'             desc='Sicktime hours available. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. The integrated application has no permission to access personal data. The QuickBooks administrator can grant permission to access personal data through the Integrated Application preferences.'/>"+
		@"<output name='sicktimemaximum'               desc='Sicktime maximum hours. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported'/>"+
		@"<output name='sicktimeyearlyreset'        desc='Sicktime hours resets each year. Default false.'/>"+
		@"<output name='sicktimeused'                  desc='Sicktime hours used. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. Minimum QBXMLVersion ""5.0"". '/>"+
		@"<output name='vacationtimeaccrualperiod'     desc='Vacationtime hours accrual period.'/>"+
		@"<output name='vacationtimeaccrualstartdate ' desc='Vacationtime accrual start date. Minimum QBXMLVersion ""5.0"". The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.'/>"+
		@"<output name='vacationtimeaccrued'           desc='Vacationtime hours accrued. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.'/>"+
		@"<output name='vacationtimeavailable'         desc='Vacationtime hours available. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.'/>"+
		@"<output name='vacationtimemaximum'           desc='VacationTime maximum hours. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.'/>"+
		@"<output name='vacationtimeyearlyreset'    desc='Vacationtime hours resets each year. Default false.'/>"+
		@"<output name='vacationtimeused'              desc='Vacationtime hours used. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. Minimum QBXMLVersion ""5.0"".'/>"+
		OutCustomField;

		/// <summary>
		/// Input schema, rebuilt on each call because it depends on GetJobType. earningsbehavior#
		/// is listed only for UpdateQBObject jobs, which matches GetEarningsData: on update it
		/// counts earnings by that input and rejects an entry that lacks it.
		/// </summary>
		protected internal virtual string GetInEmplInfo()
		{
			// The address inputs from GetInputAddrInfo use the same empty prefix that GetData
			// passes to InputAddress.
			return
				@"<input name='accountnumber'                  desc='The account number for this employee.'/>" +
				//-- The Address Entity --
				GetInputAddrInfo("","Employee") +
                @"<input name='alternatephone'                 desc='An alternate phone number for the employee.'/>"+
				@"<input name='earningsid#'                    desc='Id of the employee earnings entry.'/>"+
				@"<input name='earningsrate#'                  desc='Employee Earnings rate. Used for payroll. Format Float.'/>"+
				@"<input name='earningsratepercent#'           desc='Employee Earnings ratepercent. Used for payroll. Format Float.'/>"+
				@"<input name='earningswageid#'                desc='A reference id to the wage. Used for payroll.'/>"+
				@"<input name='earningswagename#'              desc='A reference name to the wage. Used for payroll.'/>"+
				(GetJobType() == JobType.UpdateQBObject ?  @"<input name='earningsbehavior#'   desc='The behavior for the earning. This is required for updating earnings. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>" : "")+
                @"<input name='salutation'                     desc='A salutation, such as Mr., Mrs., etc.'/>"+ 
				@"<input name='firstname'                      desc='First name of the employee.'/>"+ 
				@"<input name='middleinitial'                  desc='Middle initial of the employee.'/>"+ 
				@"<input name='lastname'                       desc='Last name of the employee.'/>"+
				@"<input name='email'                          desc='The email address of the employee.'/>"+
				@"<input name='employeetype'                   desc='The type of employee. A default value of etRegular will be assigned after Add operations if the field is not specified. This property is allowed in Add operations, and not used in Update operations. ' value='etRegular,etUnspecified,etOfficer,etStatutory,etOwner' />"+ 
				@"<input name='gender'                         desc='The gender of the Employee: gMale or gFemale. This property is allowed in Add operations, and not used in Update operations.' value='gUnspecified,gMale,gFemale' />"+ 
				@"<input name='hireddate'                      desc='The date the employee was hired. The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.'/>"+ 
				@"<input name='isactive'                       desc='Boolean indicating whether this object is currently enabled for use by QuickBooks.' />"+ 
				@"<input name='notes'                          desc='This property may contain any notes you wish to make concerning the transaction.' />"+ 
				@"<input name='payperiod'                      desc='Indicates how often employees are paid. The default value is whatever the QuickBooks user has set in the QuickBooks Employee Preferences.' value='ppNotSet,ppDaily,ppWeekly,ppBiweekly,ppSemimonthly,ppMonthly,ppQuarterly,ppYearly' />"+ 
				@"<input name='payrollclassid'                 desc='A reference to the class into which this employee payroll falls. Id/Name Reference Properties.'/>"+ 
				@"<input name='payrollclassname'               desc='A reference to the class into which this employee payroll falls. Id/Name Reference Properties.'/>"+ 
				@"<input name='phone'                          desc='The phone number of the employee.'/>"+
                @"<input name='printas'                        desc='The name to be printed.'/>"+
                @"<input name='mobilephone'                    desc='The employees mobile phone number.'/>"+
                @"<input name='pager'                          desc='The employees pager number.'/>"+
                @"<input name='pagerpin'                       desc='A personal identification number for the employees pager.'/>" +
                @"<input name='fax'                            desc='The employees fax number.'/>"+
                @"<input name='birthdate'                      desc='The employees date of birth.'/>"+                
				@"<input name='timedataforpaychecks'           desc='Indicates whether time data is used to create paychecks for this employee.' value='tdNotSet,tdUseTimeData,tdDoNotUseTimeData' />"+ 
				@"<input name='sicktimeaccrualperiod'          desc='Sicktime hours accrual period.' value='BeginningOfYear,EveryHourOnPaycheck,EveryPaycheck' />"+ 
				@"<input name='sicktimeaccrualstartdate'       desc='Sicktime accrual start date. Minimum QBXMLVersion ""5.0"". The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.'/>"+ 
				@"<input name='sicktimeaccrued'                desc='Sicktime hours accrued. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. The integrated application has no permission to access personal data. The QuickBooks administrator can grant permission to access personal data through the Integrated Application preferences.'/>"+ 
				@"<input name='sicktimeavailable'              desc='Sicktime hours available. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. The integrated application has no permission to access personal data. The QuickBooks administrator can grant permission to access personal data through the Integrated Application preferences.' />"+ 
				@"<input name='sicktimemaximum'                desc='Sicktime maximum hours. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported'/>"+ 
				@"<input name='sicktimeyearlyreset'            desc='Sicktime hours resets each year. Default false.' values='true,false' def='false' />"+ 
				@"<input name='sicktimeused'                   desc='Sicktime hours used. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. Minimum QBXMLVersion ""5.0"". '/>"+ 
				@"<input name='vacationtimeaccrualperiod'      desc='Vacationtime hours accrual period.' value='BeginningOfYear,EveryHourOnPaycheck,EveryPaycheck' />"+ 
				@"<input name='vacationtimeaccrualstartdate'   desc='Vacationtime accrual start date. Minimum QBXMLVersion ""5.0"". The standard formatting for dates is YYYY-MM-DD; i.e., September 2, 2002 is formatted as 2002-09-02.'/>"+ 
				@"<input name='vacationtimeaccrued'            desc='Vacationtime hours accrued. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.'/>"+ 
				@"<input name='vacationtimeavailable'          desc='Vacationtime hours available. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.' />"+ 
				@"<input name='vacationtimemaximum'            desc='VacationTime maximum hours. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported.'/>"+ 
				@"<input name='vacationtimeyearlyreset'        desc='Vacationtime hours resets each year. Default false.' values='true,false' def='false' />"+ 
				@"<input name='vacationtimeused'               desc='Vacationtime hours used. Time is represented in hours followed by minutes, with the character "":"" (colon) separating them. For instance, two hours and thirty minutes is represented as ""2:30"". Seconds are not supported. Minimum QBXMLVersion ""5.0"".'/>";
		}

		/// <summary>
		/// Applies the indexed earnings inputs to the employee's item list, with position i in
		/// every earnings input describing the same entry. How many entries are processed depends
		/// on the job. On update it is the count of earningsbehavior values, on add it is the
		/// larger of the wage-name and wage-id counts, and for any other job type it stays zero, so
		/// nothing changes.
		/// </summary>
		private void GetEarningsData(RSBContext ctx, EEmployee employee)
		{
			int earningsCount = 0;
			if (GetJobType() == QBBase.JobType.UpdateQBObject)
			{
				// On update, earningsbehavior alone sets the count; positions past its last value
				// in the other earnings lists are never read.
				earningsCount = ctx.GetInputCount("earningsbehavior");
			}
			else if (GetJobType() == QBBase.JobType.AddQBObject)
			{
				int ewn = ctx.GetInputCount("earningswagename");
				int ewi = ctx.GetInputCount("earningswageid");
				// Example: two earningswagename values and three earningswageid values give three
				// entries, and the third one, which has only a wage id, still passes the check
				// below.
				earningsCount = (ewn > ewi ? ewn : ewi);

				// Add jobs start from an empty item list, so each AddItem below appends at index
				// i, and bi = i addresses the item just created.
				employee.ClearItems();
			}

			for (int i = 0; i < earningsCount; i++)
			{
				// Missing positions are read the same way as present ones; the IsNullOrEmpty and
				// IsPresent checks below decide which values are applied.
				string id = ctx.GetInput("earningsid",i);
				string wn = ctx.GetInput("earningswagename",i);
				string wi = ctx.GetInput("earningswageid",i);
				string rp = ctx.GetInput("earningsratepercent",i);
				string r = ctx.GetInput("earningsrate", i);
				string b = ctx.GetInput("earningsbehavior",i);

				// Index of the item to modify. It starts as the loop position; on update it is
				// replaced either by the new item's index or by the parsed earningsid.
				int bi = i;

				if (GetJobType() == QBBase.JobType.UpdateQBObject)
				{

					// Every update entry needs a behavior. A single missing value stops the call
					// with an exception, and entries earlier in this loop have already been
					// applied to the employee by then.
					if(StringHelper.IsNullOrEmpty(b))
						throw new ProviderException("The earningsbehavior must be specified for Update earnings.");
		
					// The behavior is compared after ToUpper, so "add" and "Add" both match. For
					// ADD the new item's index is the count before appending; for example, two
					// existing items give bi = 2.
					if(b.ToUpper().Equals("ADD"))
					{
						bi = (Int32)employee.GetItemCount();
						// The index was captured before AddItem appends, so bi points at the new
						// item.
						employee.AddItem();
					}
					else
					{
						//If it is not an ADD, then an earnings id must be provided
						if(!StringHelper.IsNullOrEmpty(id))
						{
							// earningsid is the zero-based position in the item list, the same
							// number FillEmployeeEarnings emits as earningsid#. A value that does
							// not parse as an integer leaves idn at -1 and is rejected below. An
							// id at or above the current item count, such as 3 when there are
							// three items, is rejected too.
							int idn = -1;
							try
							{
								idn = int.Parse(id);
								// bi takes the parsed id here, and the range check below rejects
								// it if it is out of range.
								bi = idn;
							}
							catch(Exception) {}

							if(idn == -1 || idn >= (Int32)employee.GetItemCount())
								throw new ProviderException("The earningsid " + id + " is not a proper id.");
						}
						else
							throw new ProviderException("The earningsid must be specified to update or delete earnings items.");
					}

					// DELETE removes the addressed item and skips the setters, so rate or wage
					// values given with a DELETE entry are ignored. Any other non-ADD behavior,
					// such as UPDATE, falls through and overwrites fields of the existing item.
					if (b.ToUpper().Equals("DELETE"))
					{
						employee.RemoveItemAt(bi);
						// Only this entry is skipped; later entries are still processed against
						// the shortened list.
						continue;
					}
				}
				else if(GetJobType() == QBBase.JobType.AddQBObject)
				{
					// On add, each entry must name its wage by name or by id; rate values alone
					// raise an exception.
					if(StringHelper.IsNullOrEmpty(wn) && StringHelper.IsNullOrEmpty(wi))
						throw new ProviderException("Either the earningswagename or the earningswageid must be provided.");

					employee.AddItem();
				}
				// Only supplied values are written, so an update that gives just a new rate leaves
				// the item's wage references unchanged. Rate goes to the entry name, rate percent
				// to the entry code, wage id to the entry note and wage name to the entry date;
				// FillEmployeeEarnings reads the same slots back.
				if (IsPresent(r))
					employee.SetEntryName(bi, r);
				if (IsPresent(rp))
					employee.SetEntryCode(bi,rp);
				if(!StringHelper.IsNullOrEmpty(wi))
					employee.SetEntryNote(bi,wi);
				if(!StringHelper.IsNullOrEmpty(wn))
					employee.SetEntryDate(bi,wn);
			}

			// When update entries leave no earnings items, the ClearEarningsFlag transform is also
			// set. Example: an employee with one item and a single DELETE entry with earningsid 0
			// ends with zero items and gets the flag. An update with no earnings inputs has
			// earningsCount 0 and never sets it.
			if (GetJobType() == JobType.UpdateQBObject && earningsCount > 0 && employee.GetItemCount() == 0)
			{
				employee.TransformEmployee(@"ClearEarningsFlag=True");
			}
		}

		/// <summary>
		/// Copies the scalar employee inputs onto the EEmployee and applies earnings last. Each
		/// field is written only when its input is given, so on update any omitted field keeps its
		/// current value. Enumerated inputs are matched case-sensitively against fixed strings, and
		/// a value outside the list is ignored rather than reported.
		/// </summary>
		protected internal void GetData(RSBContext ctx, EEmployee employee)
		{
			// Name is checked with IsNullOrEmpty, while most fields use IsPresent. It is stored
			// with SetTitle, and FillEmployeeData reads it back with GetTitle.
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("name")))
				employee.SetTitle(ctx.GetInput("name"));

			//Accountnumber
			if (IsPresent(ctx.GetInput("accountnumber")))
				employee.SetFirstName(ctx.GetInput("accountnumber"));

			// The current value from GetLastName is passed to InputAddress, and the value it
			// returns is stored back with SetLastName. OutputAddress reads the same value on
			// output.
			employee.SetLastName(InputAddress(ctx, "", employee.GetLastName()));
			
			//Alternatephone
			if (IsPresent(ctx.GetInput("alternatephone")))
				employee.SetMiddleName(ctx.GetInput("alternatephone"));

			//Email
			if (IsPresent(ctx.GetInput("email")))
				employee.SetDepartment(ctx.GetInput("email"));

			//Salutation
			if (IsPresent(ctx.GetInput("salutation")))
				employee.TransformEmployee("Salutation="+ctx.GetInput("salutation"));

			//FirstName
			if (IsPresent(ctx.GetInput("firstname")))
				employee.TransformEmployee("FirstName="+ctx.GetInput("firstname"));

			//MiddleInitial
			if (IsPresent(ctx.GetInput("middleinitial")))
				employee.TransformEmployee("MiddleInitial="+ctx.GetInput("middleinitial"));

			//LastName
			if (IsPresent(ctx.GetInput("lastname")))
				employee.TransformEmployee("LastName="+ctx.GetInput("lastname"));

			//Type
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("employeetype")))
			{
				// Employee type is stored as an integer through SetYearsOfService: etUnspecified
				// 0, etRegular 1, etOfficer 2, etStatutory 3, etOwner 4. FillEmployeeData maps the
				// same numbers back. A value cased differently, such as "etregular", matches
				// nothing and leaves the stored code as it was.
				string etype = ctx.GetInput("employeetype");

				if (etype.Equals("etUnspecified"))
					employee.SetYearsOfService(0);
				else if (etype.Equals("etRegular"))
					employee.SetYearsOfService(1);
				else if (etype.Equals("etOfficer"))
					employee.SetYearsOfService(2);
				else if (etype.Equals("etStatutory"))
					employee.SetYearsOfService(3);
				else if (etype.Equals("etOwner"))
					employee.SetYearsOfService(4);

			}

			//Gender
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("gender")))
			{
				// Gender is stored through SetHoursWorked as gUnspecified 0, gMale 1 and gFemale
				// 2.
				string gtype = ctx.GetInput("gender");
				if(gtype.Equals("gUnspecified"))
					employee.SetHoursWorked(0);
				else if (gtype.Equals("gMale"))
					employee.SetHoursWorked(1);
				else if (gtype.Equals("gFemale"))
					employee.SetHoursWorked(2);

			}

			//HiredDate
			if (IsPresent(ctx.GetInput("hireddate")))
				employee.SetLocation(NormalizeDate(ctx.GetInput("hireddate")));

			//IsActive
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
				employee.SetIsActive(RSBUtils.GetAsBool(ctx.GetInput("isactive")));

			//Notes
			if (IsPresent(ctx.GetInput("notes")))
				employee.SetManager(ctx.GetInput("notes"));

			//PayPeriod
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("payperiod")))
			{
				// Pay period is stored through SetDependentCount, from 1 for ppDaily to 7 for
				// ppYearly. The input schema accepts ppNotSet, but it has no branch here and so
				// changes nothing; on output, a stored 0 is reported as ppNotSet.
				string ppt = ctx.GetInput("payperiod");

				if (ppt.Equals("ppDaily"))
					employee.SetDependentCount(1);
				else if (ppt.Equals("ppWeekly"))
					employee.SetDependentCount(2);
				else if (ppt.Equals("ppBiweekly"))
					employee.SetDependentCount(3);
				else if (ppt.Equals("ppSemimonthly"))
					employee.SetDependentCount(4);
				else if (ppt.Equals("ppMonthly"))
					employee.SetDependentCount(5);
				else if (ppt.Equals("ppQuarterly"))
					employee.SetDependentCount(6);
				else if (ppt.Equals("ppYearly"))
					employee.SetDependentCount(7);
			}

			//PayrollClassId
			if (IsPresent(ctx.GetInput("payrollclassid")))
				employee.SetGrade(ctx.GetInput("payrollclassid"));

			//PayrollClassName
			if (IsPresent(ctx.GetInput("payrollclassname")))
				employee.SetSupervisor(ctx.GetInput("payrollclassname"));

			//Phone
			if (IsPresent(ctx.GetInput("phone")))
				employee.SetBranch(ctx.GetInput("phone"));

			//ReleasedDate
			if (IsPresent(ctx.GetInput("releaseddate")))
				employee.SetShift(NormalizeDate(ctx.GetInput("releaseddate")));

			//SSN
			if (IsPresent(ctx.GetInput("ssn")))
				employee.SetPaymentMethod(ctx.GetInput("ssn"));

			//PrintAs
			if (IsPresent(ctx.GetInput("printas")))
				employee.TransformEmployee("PrintAs=" + ctx.GetInput("printas"));

			//MobilePhone
			if (IsPresent(ctx.GetInput("mobilephone")))
				employee.TransformEmployee("Mobile="+ctx.GetInput("mobilephone"));

			//Pager
			if (IsPresent(ctx.GetInput("pager")))
				employee.TransformEmployee("Pager="+ctx.GetInput("pager"));

			//PagerPIN
			if (IsPresent(ctx.GetInput("pagerpin")))
				employee.TransformEmployee("PagerPIN="+ctx.GetInput("pagerpin"));

			//Fax
			if (IsPresent(ctx.GetInput("fax")))
				employee.TransformEmployee("Fax="+ctx.GetInput("fax"));

			//BirthDate
			if (IsPresent(ctx.GetInput("birthdate")))
				employee.TransformEmployee("BirthDate=" + NormalizeDate(ctx.GetInput("birthdate")));

			//TimeDataForPaychecks
			if (!StringHelper.IsNullOrEmpty(ctx.GetInput("timedataforpaychecks")))
			{
				// Time data for paychecks is stored through SetPayPeriod as 1 or 2. tdNotSet
				// matches no branch and leaves the value unchanged, while a stored 0 is output as
				// tdNotSet.
				string tpc = ctx.GetInput("timedataforpaychecks");

				if(tpc.Equals("tdUseTimeData"))
					employee.SetPayPeriod(1);
				else if(tpc.Equals("tdDoNotUseTimeData"))
					employee.SetPayPeriod(2);
			}

            // The sick-time group is applied only when at least one of these six inputs is given.
            // sicktimeyearlyreset does not enter the block on its own, so a request that carries
            // only that flag leaves it unchanged.
            if (IsPresent(ctx.GetInput("sicktimeaccrualperiod")) ||
				IsPresent(ctx.GetInput("sicktimeaccrualstartdate")) ||
                IsPresent(ctx.GetInput("sicktimeaccrued")) ||
                IsPresent(ctx.GetInput("sicktimemaximum")) ||
                IsPresent(ctx.GetInput("sicktimeavailable")) ||
                IsPresent(ctx.GetInput("sicktimeused")))
			{
				string accrualperiod = ctx.GetInput("sicktimeaccrualperiod");
				if (!StringHelper.IsNullOrEmpty(accrualperiod))
				{
					// Accrual period codes are 1 BeginningOfYear, 2 EveryHourOnPaycheck and 3
					// EveryPaycheck, stored through SetAddressNumber. FillEmployeeData outputs an
					// empty string for 0.
					if (accrualperiod.Equals("BeginningOfYear"))
						employee.SetAddressNumber(1);
					else if (accrualperiod.Equals("EveryHourOnPaycheck"))
						employee.SetAddressNumber(2);
					else if (accrualperiod.Equals("EveryPaycheck"))
						employee.SetAddressNumber(3);
				}

				// The sick-time values use the Address setters: the normalized start date goes to
				// street, accrued to city, maximum to country, available to state, used to notes
				// and the yearly reset flag to verified.
				if (IsPresent(ctx.GetInput("sicktimeaccrualstartdate")))
					employee.SetAddressStreet(NormalizeDate(ctx.GetInput("sicktimeaccrualstartdate")));

				if (IsPresent(ctx.GetInput("sicktimeaccrued")))
					employee.SetAddressCity((string)ctx.GetInput("sicktimeaccrued"));

				if (IsPresent(ctx.GetInput("sicktimemaximum")))
					employee.SetAddressCountry((string)ctx.GetInput("sicktimemaximum"));

				if (IsPresent(ctx.GetInput("sicktimeavailable")))
					employee.SetAddressState((string)ctx.GetInput("sicktimeavailable"));

				if(IsPresent(ctx.GetInput("sicktimeused")))
					employee.SetAddressNotes(ctx.GetInput("sicktimeused"));

				//SicktimeYearlyReset
				string syr = ctx.GetInput("sicktimeyearlyreset");
				// The reset text is converted with RSBUtils.GetAsBool and written only when it is
				// non-empty.
				if (!StringHelper.IsNullOrEmpty(syr))
					employee.SetAddressVerified(RSBUtils.GetAsBool(syr));
			}

            // The vacation group follows the same entry rule as sick time but uses the Reference
            // setters: the period code 1 to 3 goes to number, start date to code, accrued to
            // label, maximum to owner, available to type, used to text and yearly reset to active.
            if (IsPresent(ctx.GetInput("vacationtimeaccrualperiod")) ||
				IsPresent(ctx.GetInput("vacationtimeaccrualstartdate")) ||
                IsPresent(ctx.GetInput("vacationtimeaccrued")) ||
                IsPresent(ctx.GetInput("vacationtimemaximum")) ||
                IsPresent(ctx.GetInput("vacationtimeavailable")) ||
                IsPresent(ctx.GetInput("vacationtimeused")))
			{
				string accrualperiod = ctx.GetInput("vacationtimeaccrualperiod");
				if (!StringHelper.IsNullOrEmpty(accrualperiod))
				{
					if(accrualperiod.Equals("BeginningOfYear"))
						employee.SetReferenceNumber(1);
					else if(accrualperiod.Equals("EveryHourOnPaycheck"))
						employee.SetReferenceNumber(2);
					else if (accrualperiod.Equals("EveryPaycheck"))
						employee.SetReferenceNumber(3);
				}

				if (IsPresent(ctx.GetInput("vacationtimeaccrualstartdate")))
					employee.SetReferenceCode(NormalizeDate(ctx.GetInput("vacationtimeaccrualstartdate")) );

				if (IsPresent(ctx.GetInput("vacationtimeaccrued")))
					employee.SetReferenceLabel((string)ctx.GetInput("vacationtimeaccrued"));

				if (IsPresent(ctx.GetInput("vacationtimemaximum")))
					employee.SetReferenceOwner((string)ctx.GetInput("vacationtimemaximum"));

				if (IsPresent(ctx.GetInput("vacationtimeavailable")))
					employee.SetReferenceType((string)ctx.GetInput("vacationtimeavailable"));

				if(IsPresent(ctx.GetInput("vacationtimeused")))
					employee.SetReferenceText(ctx.GetInput("vacationtimeused"));

				//VacationTimeYearlyReset
				string vr = ctx.GetInput("vacationtimeyearlyreset");
				if (!StringHelper.IsNullOrEmpty(vr))
					employee.SetReferenceActive(RSBUtils.GetAsBool(vr));
			}

			// Earnings are applied after every scalar field. If an earnings entry raises a
			// ProviderException, the scalar fields have already been written to the employee.
			GetEarningsData(ctx, employee);
		}

		/// <summary>
		/// Writes each named custom field onto the employee. SetLocale receives the value of
		/// GetRegion, which FillEmployeeData reports as the record id; it is called before the loop
		/// and again afterward if at least one field was set. Example: names ["Dept", "", "Shift"]
		/// with values ["A", "x", null] set Dept to "A" and Shift to "", and the blank name is
		/// skipped together with its value.
		/// </summary>
		protected internal void UpdateCustomFields(RSBContext ctx, EEmployee employee)
		{
			int count = ctx.GetInputCount("customfield_name");
			// With no custom field names given, the employee is not touched at all, including the
			// SetLocale call.
			if (count <= 0)
				return;

			employee.SetLocale(employee.GetRegion());
	

			// Records whether any non-blank name was applied, which decides the second SetLocale
			// call.
			bool isFieldPresent = false;

			for (int i = 0; i < count; i++)
			{
				string fieldName = ctx.GetInput("customfield_name", i);
				if (StringHelper.IsNullOrEmpty(fieldName))
					continue;

				// Values pair with names by index, and a missing value becomes the empty string
				// instead of skipping the field.
				string fieldValue = ctx.GetInput("customfield_value", i);
				if (fieldValue == null)
					fieldValue = "";

				employee.SetEmployeeField(fieldName, fieldValue);
				isFieldPresent = true;
			}

			if (isFieldPresent)
				employee.SetLocale(employee.GetRegion());
		}

		/// <summary>
		/// Logs the employee, then emits it into the result set. If outputitem is exactly
		/// "earnings" (case-sensitive), each earnings item becomes its own row carrying the full
		/// employee data, and an employee with no earnings produces no row. Any other value, or
		/// none, yields exactly one row with the earnings as '#' outputs.
		/// </summary>
		protected internal void PushEmployee(RSBContext ctx, EEmployee employee)
		{
			LogResponse(ctx, employee);

			string op = ctx.GetInput("outputitem");
			if (!StringHelper.IsNullOrEmpty(op) && op.Equals("earnings"))
			{
				FillEmployeeEarnings(ctx, employee, true);
			}
			else
			{
				// Both fill calls must run before PushItem so that the single row holds the
				// employee fields and the earnings together.
				FillEmployeeData(ctx, employee);
				FillEmployeeEarnings(ctx, employee, false);
				ctx.PushItem();
			}
		}

		/// <summary>
		/// Reverses GetData: each output is read from the getter paired with the setter used for
		/// that input, and integer codes are turned back into enumeration strings. A code outside
		/// the known range sets no output for that field. Name, dates and timestamps are emitted
		/// only when non-empty, while most other fields are set even when empty.
		/// </summary>
		private void FillEmployeeData(RSBContext ctx, EEmployee employee)
		{
			//Output
			ctx.SetOutput("accountnumber", employee.GetFirstName());

			//Name
			if (!StringHelper.IsNullOrEmpty(employee.GetTitle()))
				ctx.SetOutput("name", employee.GetTitle());

			// These name parts use TransformEmployee with just a key, the read form of the
			// "Key=value" calls in GetData.
			ctx.SetOutput("salutation", employee.TransformEmployee("Salutation"));
			ctx.SetOutput("firstname", employee.TransformEmployee("FirstName"));
			ctx.SetOutput("middleinitial", employee.TransformEmployee("MiddleInitial"));
			ctx.SetOutput("lastname", employee.TransformEmployee("LastName"));

			//Address
			OutputAddress(ctx, "", employee.GetLastName());

			//AlternatePhone
			ctx.SetOutput("alternatephone", employee.GetMiddleName());

			//Email
			ctx.SetOutput("email", employee.GetDepartment());

			//Employeetype
			switch (employee.GetYearsOfService())
			{
				// Inverse of the employee type codes set through SetYearsOfService in GetData.
				case 0:
					ctx.SetOutput("employeetype", "etUnspecified");
					break;
				case 1:
					ctx.SetOutput("employeetype", "etRegular");
					break;
				case 2:
					ctx.SetOutput("employeetype", "etOfficer");
					break;
				case 3:
					ctx.SetOutput("employeetype", "etStatutory");
					break;
				case 4:
					ctx.SetOutput("employeetype", "etOwner");
					break;
			}

			//Gender
			switch (employee.GetHoursWorked())
			{
				case 0:
					ctx.SetOutput("gender", "gUnspecified");
					break;
				case 1:
					ctx.SetOutput("gender", "gMale");
					break;
				case 2:
					ctx.SetOutput("gender", "gFemale");
					break;
			}

			//HiredDate
			if (!StringHelper.IsNullOrEmpty(employee.GetLocation()))
				ctx.SetOutput("hireddate", employee.GetLocation());

			//IsActive
			ctx.SetOutput("isactive", employee.GetIsActive() + "");

			//Notes
			ctx.SetOutput("notes", employee.GetManager());

			//PayPeriod
			switch (employee.GetDependentCount())
			{
				// A stored 0 gives ppNotSet; GetData never writes 0 here itself.
				case 0:
					ctx.SetOutput("payperiod", "ppNotSet");
					break;
				case 1:
					ctx.SetOutput("payperiod", "ppDaily");
					break;
				case 2:
					ctx.SetOutput("payperiod", "ppWeekly");
					break;
				case 3:
					ctx.SetOutput("payperiod", "ppBiweekly");
					break;
				case 4:
					ctx.SetOutput("payperiod", "ppSemimonthly");
					break;
				case 5:
					ctx.SetOutput("payperiod", "ppMonthly");
					break;
				case 6:
					ctx.SetOutput("payperiod", "ppQuarterly");
					break;
				case 7:
					ctx.SetOutput("payperiod", "ppYearly");
					break;
			}

			//PayrollClassId
			ctx.SetOutput("payrollclassid", employee.GetGrade());

			//PayrollClassName
			ctx.SetOutput("payrollclassname", employee.GetSupervisor());

			//Phone
			ctx.SetOutput("phone", employee.GetBranch());

			//SSN
			ctx.SetOutput("ssn", employee.GetPaymentMethod());

			//Refid
			ctx.SetOutput("id", employee.GetRegion());

			//ReleasedDate
			if (!StringHelper.IsNullOrEmpty(employee.GetShift()))
				ctx.SetOutput("releaseddate", employee.GetShift());

			//PrintAs
			ctx.SetOutput("printas", employee.TransformEmployee("PrintAs"));

			//Mobile
			ctx.SetOutput("mobilephone", employee.TransformEmployee("Mobile"));

			//Pager
			ctx.SetOutput("pager", employee.TransformEmployee("Pager"));

			//Pagerpin
			ctx.SetOutput("pagerpin", employee.TransformEmployee("PagerPIN"));

			//Fax
			ctx.SetOutput("fax", employee.TransformEmployee("Fax"));

			//Birthdate
			if (!StringHelper.IsNullOrEmpty(employee.TransformEmployee("BirthDate")))
				ctx.SetOutput("birthdate", employee.TransformEmployee("BirthDate"));

			
			// Reads the time-data code that GetData stores through SetPayPeriod.
			switch (employee.GetPayPeriod())
			{
				case 0:
					ctx.SetOutput("timedataforpaychecks", "tdNotSet");
					break;
				case 1:
					ctx.SetOutput("timedataforpaychecks", "tdUseTimeData");
					break;
				case 2:
					ctx.SetOutput("timedataforpaychecks", "tdDoNotUseTimeData");
					break;
			}

			// Creation and modification times have no inputs and come only from the stored record.
			if (!StringHelper.IsNullOrEmpty(employee.TransformEmployee("TimeCreated")))
				ctx.SetOutput("timecreated", employee.TransformEmployee("TimeCreated"));

			if (!StringHelper.IsNullOrEmpty(employee.TransformEmployee("TimeModified")))
				ctx.SetOutput("timemodified", employee.TransformEmployee("TimeModified"));

			// editsequence is set whether or not it is empty.
			ctx.SetOutput("editsequence", employee.TransformEmployee("EditSequence"));

			// Unlike the other enumerated fields, a stored 0 here produces an empty string rather
			// than a "NotSet" name.
			if (employee.GetAddressNumber() == 0)
				ctx.SetOutput("sicktimeaccrualperiod", "");
			else if (employee.GetAddressNumber() == 1)
				ctx.SetOutput("sicktimeaccrualperiod", "BeginningOfYear");
			else if (employee.GetAddressNumber() == 2)
				ctx.SetOutput("sicktimeaccrualperiod", "EveryHourOnPaycheck");
			else if (employee.GetAddressNumber() == 3)
				ctx.SetOutput("sicktimeaccrualperiod", "EveryPaycheck");
				
				
			// These read the same Address slots that GetData fills for sick time.
			ctx.SetOutput("sicktimeaccrued", employee.GetAddressCity());

			ctx.SetOutput("sicktimeavailable", employee.GetAddressState());

			ctx.SetOutput("sicktimeused", employee.GetAddressNotes());

			ctx.SetOutput("sicktimemaximum", employee.GetAddressCountry());

			if(!StringHelper.IsNullOrEmpty(employee.GetAddressStreet()))
				ctx.SetOutput("sicktimeaccrualstartdate", employee.GetAddressStreet());

			// The reset flags are written as lowercase "true" or "false", whereas isactive uses
			// bool's own text, "True" or "False".
			ctx.SetOutput("sicktimeyearlyreset", employee.GetAddressVerified()?"true":"false");

			// Vacation time mirrors the sick-time output, reading the Reference slots, and a
			// stored 0 again gives an empty string.
			if (employee.GetReferenceNumber() == 0)
				ctx.SetOutput("vacationtimeaccrualperiod", "");
			else if(employee.GetReferenceNumber() == 1)
				ctx.SetOutput("vacationtimeaccrualperiod", "BeginningOfYear");
			else if(employee.GetReferenceNumber() == 2)
				ctx.SetOutput("vacationtimeaccrualperiod", "EveryHourOnPaycheck");
			else if(employee.GetReferenceNumber() == 3)
				ctx.SetOutput("vacationtimeaccrualperiod", "EveryPaycheck");

			ctx.SetOutput("vacationtimeaccrued", employee.GetReferenceLabel());

			ctx.SetOutput("vacationtimeavailable", employee.GetReferenceType());

			ctx.SetOutput("vacationtimeused", employee.GetReferenceText());

			ctx.SetOutput("vacationtimemaximum", employee.GetReferenceOwner());		
			
			if(!StringHelper.IsNullOrEmpty(employee.GetReferenceCode()))
				ctx.SetOutput("vacationtimeaccrualstartdate", employee.GetReferenceCode());
			
			ctx.SetOutput("vacationtimeyearlyreset", employee.GetReferenceActive()?"true":"false");

			// Custom fields are parsed from the GetDivision value, the same text that LogResponse
			// writes as the response.
			ParseCustomField(ctx, employee.GetDivision());
		}

		/// <summary>
		/// Writes the earnings items as '#' outputs. earningsid# is the zero-based index that
		/// GetEarningsData accepts as earningsid. When fillAll is true, each item also gets the
		/// full employee fields and is pushed as its own row; otherwise nothing is pushed here and
		/// the caller pushes once.
		/// </summary>
		private void FillEmployeeEarnings(RSBContext ctx, EEmployee employee, bool fillAll)
		{
			//Earnings Information
			int e = (Int32)employee.GetItemCount();
			for (int p = 0; p < e; p++)
			{
				// The index becomes its decimal text, so the first item is reported as "0".
				ctx.SetOutput("earningsid#", p + "");
				ctx.SetOutput("earningsrate#", employee.GetEntryName(p));
				ctx.SetOutput("earningsratepercent#", employee.GetEntryCode(p));
				ctx.SetOutput("earningswageid#", employee.GetEntryNote(p));
				ctx.SetOutput("earningswagename#", employee.GetEntryDate(p));
				if (fillAll)
				{
					// The employee fields are set after this item's earnings values and before
					// PushItem, so every row carries both.
					FillEmployeeData(ctx, employee);
					ctx.PushItem();
				}
			}
		}

		/// <summary>
		/// Appends the outgoing request to the file named by logfile and does nothing when that
		/// input is absent. Each entry starts with CRLF, the current time, a tab, the verbosity and
		/// a tab. Add and update jobs then log "Add request:" or "Update request:" followed by the
		/// GetCostCenter text; other jobs log only the type name and "request sent".
		/// </summary>
		protected internal void LogRequest(RSBContext ctx, EEmployee eobj)
		{
			string logFile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logFile))
			{
				string verb = ctx.GetInput("verbosity");
				// An empty verbosity is logged as "2", so an update entry reads CRLF, time, tab,
				// "2", tab, "Update request:", CRLF, then the request text.
				if (StringHelper.IsNullOrEmpty(verb))
					verb = "2";

				// The timestamp is the current time formatted with StringHelper.LogTimeFormat.
				string time = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				string log = "\r\n" + time + "\t" + verb + "\t";

				if (GetJobType() == JobType.UpdateQBObject)
				{
					log += "Update request:\r\n" + eobj.GetCostCenter() + "\r\n";
				}
				else if (GetJobType() == JobType.AddQBObject)
				{
					log += "Add request:\r\n" + eobj.GetCostCenter() + "\r\n";
				}
				else
					log += StringHelper.GetTypeName(this) + " request sent\r\n";

				StringHelper.LogToFile(ctx, log, logFile);
			}
		}

		/// <summary>
		/// Uses the same header and default verbosity as LogRequest, followed by "Response:" and
		/// the GetDivision text. PushEmployee calls it before emitting any output.
		/// </summary>
		protected internal void LogResponse(RSBContext ctx, EEmployee eobj)
		{
			string logFile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logFile))
			{
				string verb = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verb))
					verb = "2";

				string time = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);
				// The response text is the same GetDivision value that FillEmployeeData passes to
				// ParseCustomField.
				string log = "\r\n" + time + "\t" + verb + "\tResponse:\r\n" + eobj.GetDivision() + "\r\n";
				StringHelper.LogToFile(ctx, log, logFile);
			}
		}

		/// <summary>
		/// When recordtofile is given, passes it in double quotes as RecordToFile, so out.xml
		/// becomes RecordToFile="out.xml". Without that input the employee is left unchanged.
		/// </summary>
		protected internal void CheckRecordToFile(RSBContext ctx, EEmployee eobj)
		{
			string recToFile = ctx.GetInput("recordtofile");

			if (!StringHelper.IsNullOrEmpty(recToFile))
				eobj.TransformEmployee(@"RecordToFile=""" + recToFile + @"""");
		}
	}
}

using System;
using System.Data.SqlTypes;
using System.Xml;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using nsoftware.InQB;
using nsoftware.IPWorks;
using QbXml.Transactions;

using MelmeTro;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// The base class for all QuickBooks Operations.
	/// </summary>
	public partial class QBBase
	{
		public bool responselogged = false;

		protected internal static HashMap connectionTable = new HashMap();
		public const int ADD = 0;
		public const int UPDATE = 1;

		private bool usesessionticket = false;

//Common MetaData


		public static String NS = "<ns prefix=qb name=http://qbops.example/ns?QbOps/v1/>";


		public static String CONN = " <input name=conn              " +
										"desc='Connection String consisting of various QuickBooks connection properties for " +
										"connecting to a QuickBooks instance. If QuickBooks is not running locally, a URL must " +
										"be specified (i.e. URL=\"http://myserver\"). If opening a QuickBooks file locally and " +
										"QuickBooks is not already open, a company file must be specified. Example:  " + 
										"CompanyFile=\"C:\\mycompanyfile.qbw\". Other possible values to provide are " +
										"ApplicationName, User, Password, DelayAfterClose. If using QuickBooks Online Edition: " +
										"QBOEConnectionTicket, QBOESessionTicket, QBOELogin. ' " +
									    "source='qb_conn'/>";

		public static String QBXmlVersion = " <input name=qbxmlversion      " +
											"desc='The version of QBXML used. It is recommended that you set the QBXMLVersion " +
											"property to correspond to the version of QuickBooks you are interacting with. The " +
											"default value is 6.0.'  def='6.0' />";

		public static String InLogFile = "<input name=logfile desc='Specifies a file where the request and response XML is logged.'/>" +
								          "<input name=verbosity    desc='An integer describing the level of logging detail to use.'/>";

		public static String InWriteToFile = "<input name=writetofile " +
											 "desc='Specifies a file where the send raw XML aggregate saved.' />";

		public static String UseLastSession = "<input name=uselastsession " +
											 "desc='Set to True to use last QuickBooks online session ticket. Once you get an " +
											 "\"Invalid ticket\" exception, please set this to False to update new session " +
											 "ticket, then you can set this back to True to use the new session. This only works " +
											 "for QuickBooks Online.' " +
											 "values='True,False' default='False' />";

		public static String QBBasic = CONN + QBXmlVersion + InLogFile + UseLastSession;

		protected internal static HashMap sessionTickets = new HashMap();
		public static string InJob = "<input name=job_status              desc='The current status of the job.'/>" +
										"<input name=job_startdate           desc='The start date of the job.'/>" +
										"<input name=job_projectedenddate    desc='The expected end date for the job.'/>" +
										"<input name=job_enddate             desc='The actual end date for the job.'/>" +
										"<input name=job_description         desc='A description of the job.'/>";
		public static string InCreditCard = "<input name=creditcard_address        desc='The address associated with the CreditCard.'/>" +
	                                        "<input name=creditcard_expmonth       desc='The expiration month associated with the CreditCard.'/>" +
											"<input name=creditcard_expyear        desc='The expiration year associated with the CreditCard.'/>" +
											"<input name=creditcard_nameoncard     desc='The name as it appears on the customer&apos;s CreditCard.'/>" +
											"<input name=creditcard_number         desc='The credit card number on file for this customer.'/>" +
											"<input name=creditcard_postalcode     desc='The postal code associated with the Address and " +
											"Number on file for this customer.'/>";


		public static String InCustomField = "<input name=customfield_name#         desc='The name of a custom field, which has been defined by the user from " +
																						"within the QuickBooks UI.'/>" +
											 "<input name=customfield_value#        desc='The value of a custom field.'/>";

		public static String OutCustomField = "<output name=customfield_name#        desc='The name of a custom field.'/>" +
									 "<output name=customfield_value#       desc='The value of a custom field.'/>";

		public static String OutItemCustomField = "<output name=itemcustomfield#       desc='The qb aggregate of a item custom field.'/>";


		public static string OutCreditCard = "<output name=creditcard_address        desc='The address associated with the CreditCard.'/>" +
											 "<output name=creditcard_expmonth       desc='The expiration month associated with the CreditCard.'/>" +
											 "<output name=creditcard_expyear        desc='The expiration year associated with the CreditCard.'/>" +
											 "<output name=creditcard_nameoncard     desc='The name as it appears on the customer&apos;s CreditCard.'/>" +
											 "<output name=creditcard_number         desc='The credit card number on file for this customer.'/>" +
											 "<output name=creditcard_postalcode     desc='The postal code associated with the Address and " +
											 "Number on file for this customer.'/>";

		public static string OutJob = "<output name=job_status             desc='The current status of the job.'/>" +
										"<output name=job_startdate          desc='The start date of the job.'/>" +
										"<output name=job_projectedenddate   desc='The expected end date for the job.'/>" +
										"<output name=job_enddate            desc='The actual end date for the job.'/>" +
										"<output name=job_description        desc='A description of the job.'/>"+
										"<output name=job_typeid             desc='A job type reference Id.'/>" +
										"<output name=job_typename           desc='The name of the job type.'/>";

		public static String OutLinkedTxInfo = "<output name=transactionid#                   desc='ID of a linked transaction.'/>" +
													"<output name=transactiontype#                 desc='Type of a linked transaction.'/>" +
													"<output name=transactionreferencenumber#            desc='Reference number of a linked transaction.'/>" +
													"<output name=transactionlinktype#             desc='Indicates the nature of a link between the transactions (based on amount value or quantity).'/>" +
													"<output name=transactionamount#               desc='Amount of a linked transaction.'/>" +
													"<output name=transactiondate#                 desc='Date of a linked transaction.'/>";

		//Util Methods

		/// <summary>
		/// Formats one xml field.
		/// </summary>
		/// <param name="field">The QuickBooks field to retrieve the value from (i.e. Status)</param>
		/// <param name="value">A string representation of the value to retrieve</param>
		/// <returns></returns>
		protected internal String XmlField(String field, String value) 
		{
			if(! StringHelper.IsNullOrEmpty(value))
				return "<" + field + ">" + value +
					"</" + field + ">";
			else
				return "";
		}

		protected internal String XmlField(String field, String value1, String value2) 
		{
			return "<"+field+">"+value1+value2+
				"</"+field+">";
		}

		protected internal double ToDouble(String value) 
		{
			double amt;
			if(value == null || value.Equals(""))
				return -1;

			amt = default(double);
			double.TryParse(value, out amt);
			return amt;

		}

		protected internal String ToString(double value)
		{

			String strVal = "";
			strVal = string.Format("{0:0.00}", value);

			return strVal;

		}
	
		/// <summary>
		/// Returns true if an exception is a NotFound exception.
		/// </summary>
		/// <param name="ex">The exception to test</param>
		/// <returns></returns>
		protected internal bool NotFound(Exception ex) 
		{
			bool notFound = false;
			if (ex.Message.EndsWith("that could not be found in QuickBooks.")) 
			{
				notFound = true;
			}
		
			return notFound;
		}

		/// <summary>
		/// Outputs an aggregate xml to formated address into metadata
		/// </summary>
		/// <param name="prefix">The prefix to output for the address, so that multiple addresses can be output in one operation</param>
		/// <param name="aggregate">QB response aggregate</param>
		protected internal void OutputAddress(RSBContext ctx, String prefix, String aggregate) 
		{
			try 
			{
				String address = "";

				//If the address is empty for some reason, we still want to output
				//the line1-5 fields
				String line1 = "";
				int line1Head = aggregate.IndexOf("<Addr1>");
				if(line1Head != -1)
				{
					int line1Tail = aggregate.IndexOf("</Addr1>", line1Head);
					if(line1Tail != -1)
					{
						line1 = StringHelper.Trim(StringUtil.Substring(aggregate, line1Head+7, line1Tail));
						address = line1;
					}
				}

				String line2Str = "";
				int line2Head = aggregate.IndexOf("<Addr2>");
				if(line2Head != -1)
				{
					int line2Tail = aggregate.IndexOf("</Addr2>", line2Head);
					if(line2Tail != -1)
					{
						line2Str = StringHelper.Trim(StringUtil.Substring(aggregate, line2Head+7, line2Tail));
						address += (address.Equals("")?"":", ")+line2Str;
					}
				}

				String line3Str = "";
				int line3Head = aggregate.IndexOf("<Addr3>");
				if(line3Head != -1)
				{
					int line3Tail = aggregate.IndexOf("</Addr3>", line3Head);
					if(line3Tail != -1)
					{
						line3Str = StringHelper.Trim(StringUtil.Substring(aggregate, line3Head+7, line3Tail));
						address += "\r\n"+line3Str;
					}
				}

				String line4Str = "";
				int line4Head = aggregate.IndexOf("<Addr4>");
				if(line4Head != -1)
				{
					int line4Tail = aggregate.IndexOf("</Addr4>", line4Head);
					if(line4Tail != -1)
					{
						line4Str = StringHelper.Trim(StringUtil.Substring(aggregate, line4Head+7, line4Tail));
						address += "\r\n"+line4Str;
					}
				}


				String line5Str = "";
				int line5Head = aggregate.IndexOf("<Addr5>");
				if(line5Head != -1)
				{
					int line5Tail = aggregate.IndexOf("</Addr5>", line5Head);
					if(line5Tail != -1)
					{
						line5Str = StringHelper.Trim(StringUtil.Substring(aggregate, line5Head+7, line5Tail));
						address += "\r\n"+line5Str;
					}
				}

				String cityStr = "";
				int cityHead = aggregate.IndexOf("<City>");
				if(cityHead != -1)
				{
					int cityTail = aggregate.IndexOf("</City>", cityHead);
					if(cityTail != -1)
					{
						cityStr = StringHelper.Trim(StringUtil.Substring(aggregate, cityHead+6, cityTail));
						address += "\r\n"+cityStr;
					}
				}

				String stateStr = "";
				int stateHead = aggregate.IndexOf("<State>");
				if(stateHead != -1)
				{
					int stateTail = aggregate.IndexOf("</State>", stateHead);
					if(stateTail != -1)
					{
						stateStr = StringHelper.Trim(StringUtil.Substring(aggregate, stateHead+7, stateTail));
						address += (cityStr.Equals("")?"\r\n":", ")+stateStr;
					}
				}

				String postalcodeStr = "";
				int postalcodeHead = aggregate.IndexOf("<PostalCode>");
				if(postalcodeHead != -1)
				{
					int postalcodeTail = aggregate.IndexOf("</PostalCode>", postalcodeHead);
					if(postalcodeTail != -1)
					{
						postalcodeStr = StringHelper.Trim(StringUtil.Substring(aggregate, postalcodeHead+12, postalcodeTail));
						address += " "+postalcodeStr;
					}
				}

				String countryStr = "";
				int countryHead = aggregate.IndexOf("<Country>");
				if(countryHead != -1)
				{
					int countryTail = aggregate.IndexOf("</Country>", countryHead);
					if(countryTail != -1)
					{
						countryStr = StringHelper.Trim(StringUtil.Substring(aggregate, countryHead+9, countryTail));
						address += " "+countryStr;
					}
				}

				String noteStr = "";
				int noteHead = aggregate.IndexOf("<Note>");
				if(noteHead != -1)
				{
					int noteTail = aggregate.IndexOf("</Note>", noteHead);
					if(noteTail != -1)
					{
						noteStr = StringHelper.Trim(StringUtil.Substring(aggregate, noteHead+6, noteTail));
						address += " "+noteStr;
					}
				}

				ctx.SetOutput(prefix+"address", address);
				ctx.SetOutput(prefix+"line1", line1);
				ctx.SetOutput(prefix+"line2", line2Str);
				ctx.SetOutput(prefix+"line3", line3Str);
				ctx.SetOutput(prefix+"line4", line4Str);
				ctx.SetOutput(prefix+"line5", line5Str);
				ctx.SetOutput(prefix+"city", cityStr);
				ctx.SetOutput(prefix+"state", stateStr);
				ctx.SetOutput(prefix+"postalcode", postalcodeStr);
				ctx.SetOutput(prefix+"country", countryStr);
				ctx.SetOutput(prefix+"note", noteStr);
			
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}
	
		/// <summary>
		/// Returns an aggregate representing an address
		/// </summary>
		/// <param name="prefix">Prefix to use for input parameters (used to allow multiple addresses in one operation)</param>
		/// <param name="aggregate">Qb XML aggregate</param>
		protected internal String InputAddress(RSBContext ctx, String prefix, String aggregate) 
		{
			try 
			{
				EAddress address = new EAddress();
				if(! StringHelper.IsNullOrEmpty(aggregate))
					address.SetAddress1(aggregate);

				if(ctx.GetInput(prefix+"line1") != null)
					address.SetState(ctx.GetInput(prefix+"line1"));
				if(ctx.GetInput(prefix+"line2") != null)
					address.SetPostalCode(ctx.GetInput(prefix+"line2"));
				if(ctx.GetInput(prefix+"line3") != null)
					address.SetCountry(ctx.GetInput(prefix+"line3"));
				if(ctx.GetInput(prefix+"line4") != null)
					address.SetName(ctx.GetInput(prefix+"line4"));
				if(ctx.GetInput(prefix+"line5") != null)
					address.SetPhone(ctx.GetInput(prefix+"line5"));
				if(ctx.GetInput(prefix+"city") != null)
					address.SetAddress2(ctx.GetInput(prefix+"city"));
				if(ctx.GetInput(prefix+"state") != null)
					address.SetContact(ctx.GetInput(prefix+"state"));
				if(ctx.GetInput(prefix+"postalcode") != null)
					address.SetEmail(ctx.GetInput(prefix+"postalcode"));
				if(ctx.GetInput(prefix+"country") != null)
					address.SetCity(ctx.GetInput(prefix+"country"));
				if(ctx.GetInput(prefix+"note") != null)
					address.SetFax(ctx.GetInput(prefix+"note"));
				aggregate = address.GetAddress1();

				//Return the aggregate.

				return aggregate;
			 
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal static String GetOutputAddrInfo(String prefix, String qbItem) 
		{
			return GetOutputAddrInfo(prefix, qbItem, "");
		}

		protected internal static String GetOutputAddrInfo(String prefix, String qbItem, String qbAddress)
		{
			return "<output name="+ prefix + "address" + 
				"       desc='The full "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<output name="+ prefix + "line1" + 
				"         desc='First line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<output name="+ prefix + "line2" + 
				"         desc='Second line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<output name="+ prefix + "line3" + 
				"         desc='Third line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<output name="+ prefix + "line4" + 
				"         desc='Fourth line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<output name="+ prefix + "line5" + 
				"         desc='Fifth line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<output name="+ prefix + "city" + 
				"          desc='City name for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<output name="+ prefix + "state" + 
				"         desc='State name for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<output name="+ prefix + "postalcode" + 
				"    desc='Postal code for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<output name="+ prefix + "country" + 
				"       desc='Country for the "+qbAddress+"address of the "+qbItem+".'/>" 
				+ "<output name="+ prefix + "note" + 
				"          desc='Note for the "+qbAddress+"address of the "+qbItem+".'/>";
		}

		protected internal static String GetInputAddrInfo(String prefix, String qbItem) 
		{
			return GetInputAddrInfo(prefix, qbItem, "");
		}

		protected internal static String GetInputAddrInfo(String prefix, String qbItem, String qbAddress) {
			return "<input name="+ prefix + "line1" + 
				"         desc='First line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<input name="+ prefix + "line2" + 
				"         desc='Second line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<input name="+ prefix + "line3" + 
				"         desc='Third line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<input name="+ prefix + "line4" + 
				"         desc='Fourth line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<input name="+ prefix + "line5" + 
				"         desc='Fifth line of the "+qbAddress+"address for the "+qbItem+".'/>"
				+ "<input name="+ prefix + "city" + 
				"          desc='City name for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<input name="+ prefix + "state" + 
				"         desc='State name for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<input name="+ prefix + "postalcode" + 
				"    desc='Postal code for the "+qbAddress+"address of the "+qbItem+".'/>"
				+ "<input name="+ prefix + "country" + 
				"       desc='Country for the "+qbAddress+"address of the "+qbItem+".'/>" 
				+ "<input name="+ prefix + "note" + 
				"          desc='Note for the "+qbAddress+"address of the "+qbItem+".'/>";
		}

		protected internal String GetItemCustomField(RSBContext ctx, String QBResponseAggregate)
		{
			return GetItemCustomField(ctx, QBResponseAggregate, false);
		}

		protected internal String GetItemCustomField(RSBContext ctx, String QBResponseAggregate, bool isGroup)
		{
			int placeholder = 0;
			if (isGroup && QBResponseAggregate.IndexOf("LineRet>") > -1) {
				placeholder = QBResponseAggregate.LastIndexOf("LineRet>");
			} 
		
			int head = QBResponseAggregate.IndexOf("<DataExtRet>", placeholder);
			int tail = QBResponseAggregate.LastIndexOf("</DataExtRet>");
			if (head != -1 && tail != -1) {
				return StringUtil.Substring(QBResponseAggregate, head, (tail+13));
			}
			else
				return "";
		}
	
		/// <summary>
		/// Parses the qb aggregate field for customer fields where name and value are the fields.
		/// </summary>
		/// <param name="ctx"></param>
		/// <param name="QBResponseAggregate"></param>
		protected internal void ParseCustomField(RSBContext ctx, String QBResponseAggregate) 
		{
			int fieldCount = 0;

			int linePlaceholder = 0;

			int lastLinePar = QBResponseAggregate.LastIndexOf("LineRet>");
			int lastLineGroupPar = QBResponseAggregate.LastIndexOf("LineGroupRet>");

			
			if(lastLineGroupPar > -1 || lastLinePar > -1)
			{
				linePlaceholder = lastLineGroupPar > lastLinePar ? lastLineGroupPar : lastLinePar;
			}
		
			//Go through each <DataExtRet> and parse out the
			//name and value pair.
			int head = QBResponseAggregate.IndexOf("<DataExtRet>", linePlaceholder);
			int tail = QBResponseAggregate.IndexOf("</DataExtRet>", linePlaceholder);
			while(head != -1 && tail != -1)
			{
				String customField = StringUtil.Substring(QBResponseAggregate, head, (tail+13));
				
    			int cfNameHead = customField.IndexOf("<DataExtName>");
				int cfNameTail = -1;

				if(cfNameHead != -1)
				{
					cfNameTail = customField.IndexOf("</DataExtName>", cfNameHead);
				}

				int cfValueHead = customField.IndexOf("<DataExtValue>");
				int cfValueTail = -1;
				if(cfValueHead != -1)
				{
					cfValueTail = customField.IndexOf("</DataExtValue>", cfValueHead);
				}
					

				if(cfNameTail != -1 && cfValueTail != -1)
				{
					String name = StringHelper.Trim(StringUtil.Substring(customField, cfNameHead+13, cfNameTail));
					String value = StringHelper.Trim(StringUtil.Substring(customField, cfValueHead+14, cfValueTail));

					ctx.SetOutput("customfield_name", name, fieldCount);
					ctx.SetOutput("customfield_value", value, fieldCount);
					fieldCount++;
				}

				head = QBResponseAggregate.IndexOf("<DataExtRet>", head+12);
				tail = QBResponseAggregate.IndexOf("</DataExtRet>", tail+13);

			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EObjSearch search)
		 {
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					search.ExecuteSearch("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EQBObject obj)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					obj.GetResolvedName("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECompany obj)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					obj.GetConfigValue("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EAccount account)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					account.ExecuteCommand("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EAdjustInventory adjustinventory)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					adjustinventory.ExecuteCommand("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EBill bill)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					bill.ProcessText("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EBillPayment billpayment)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					billpayment.ProcessPaymentText("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECheck check)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					check.GetConfigValue("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECCCharge cccharge)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					cccharge.ComputeCheckDigit("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECCCredit cccredit)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					cccredit.TranslateCode("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECustomer customer)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					customer.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ECreditMemo creditmemo)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					creditmemo.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EDeposit deposit)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					deposit.TransformDeposit("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EEmployee employee)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					employee.TransformEmployee("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EEstimate estimate)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					estimate.ProcessIR("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EInvoice invoice)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					invoice.TransformText("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EItem item)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					item.ConvertText("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EItemReceipt itemreceipt)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					itemreceipt.Lookup("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EJournalEntry journalentry)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					journalentry.LookupEntry("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EPurchaseOrder purchaseorder)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					purchaseorder.ResolveName("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EReceivePayment receivepayment)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					receivepayment.ResolveName("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ESalesOrder salesorder)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					salesorder.LookupCode("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ESalesReceipt salesreceipt)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					salesreceipt.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, ETimeTracking timetracking)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					timetracking.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EVendor vendor)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					vendor.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal void SetSSLTrustSearch(RSBContext ctx, EVendorCredit vendorcredit)
		{
			try 
			{
				String sslServerCert = ctx.GetInput("SSLServerCert");
				if(! StringHelper.IsNullOrEmpty(sslServerCert))
					vendorcredit.Config("SSLAcceptServerCert=" + sslServerCert);
			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		/// <summary>
		/// Calls the methods that set the request agg parameters for an <see cref="EObjSearch"/>.
		/// </summary>
		/// <param name="search">The <see cref="EObjSearch"/> object to set.</param>
		protected internal void SearchEntities(RSBContext ctx, EObjSearch search, String startModifiedDate, String endModifiedDate, String maxResults) 
		{
			try 
			{

				search.SetCaseSensitive(true);

				//Start and End Dates

				if(! StringHelper.IsNullOrEmpty(startModifiedDate)) 
				{
					search.SetFilterTitle(startModifiedDate);
				}
							
				if(! StringHelper.IsNullOrEmpty(endModifiedDate)) 
				{
					search.SetFilterPattern(endModifiedDate);
				}
							

				String name = ctx.GetInput("name");
				if (! StringHelper.IsNullOrEmpty(ctx.GetInput("name"))) 
				{
					//MatchType only applies if names has already been specified.
					String matchType;
					if(! StringHelper.IsNullOrEmpty(ctx.GetInput("namematchtype")))
						matchType = ctx.GetInput("namematchtype").ToUpper();
					else
						matchType = "CONTAINS";
        
					if (matchType.EndsWith("STARTSWITH")) 
					{
						search.SetFilterOrder(name);
					} 
					else if (matchType.Equals("ENDSWITH")) 
					{
						search.SetFilterTag(name);
					} 
					else if (matchType.Equals("CONTAINS")) 
					{
						search.SetFilterCategory(name);
					} 
					else 
					{
						throw new ProviderException("An unknown matchtype was specified: " + matchType);
					}
				}
        
				String activeStatus = ctx.GetInput("activestatus");
				if(StringHelper.IsNullOrEmpty(activeStatus)) 
					search.SetFilterLimit(0);
				else if(activeStatus.Equals("ALL"))
					search.SetFilterLimit(3);
				else if(activeStatus.Equals("ACTIVE"))
					search.SetFilterLimit(1);
				else if(activeStatus.Equals("INACTIVE"))
					search.SetFilterLimit(2);

				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
				{
					string isactive = ctx.GetInput("isactive").ToLower();
					if(isactive.Equals("true") || isactive.Equals("t") || isactive.Equals("1"))
						search.SetFilterLimit(1);
					else if(isactive.Equals("false") || isactive.Equals("f") || isactive.Equals("0"))
						search.SetFilterLimit(2);
				}

				if(! StringHelper.IsNullOrEmpty(maxResults))
				{
					try 
					{
						search.SetMaxResults((int)RSBUtils.GetAsLong(maxResults));
					} 
					catch (Exception) 
					{
						throw new ProviderException("A non-integral value was specified for MaxResults, " +
							"which must be an integer.");
					}
				}

				SetSSLTrustSearch(ctx, search);

			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		/// <summary>
		/// Calls the methods that set the request agg parameters for an Transactions Query.
		/// </summary>
		/// <param name="search">The EObjSearch object to set.</param>
		protected internal void SearchTx(RSBContext ctx, EObjSearch search, String refNumber, String entityName, String entityId, String account, String accountId, String txStartDate, String txEndDate, String txModifiedStartDate, String txModifiedEndDate, String maxResults) 
		{
			try 
			{

				String qbVer = ctx.GetInput("qbxmlversion");
				search.SetSearchPath(qbVer);
				//for line items
				search.SetWholeWord(true);
				search.SetCaseSensitive(true);

				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("includelinkedtxns"))) 
				{
					if (ctx.GetInput("includelinkedtxns").ToLower().Equals("false")) 
					{
						search.SetWholeWord(false);
					}
				}

				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("includelineitems"))) 
				{
					if (ctx.GetInput("includelineitems").ToLower().Equals("false")) 
					{
						search.SetCaseSensitive(false);
					}
				}

				if(! StringHelper.IsNullOrEmpty(refNumber)) 
				{

					//MatchType only applies if refNumber has already been specified.
					String matchType;
					if(! StringHelper.IsNullOrEmpty(ctx.GetInput("referencenumbermatchtype")))
						matchType = ctx.GetInput("referencenumbermatchtype").ToUpper();
					else
						matchType = "CONTAINS";
        
					if (matchType.EndsWith("STARTSWITH")) 
					{
						search.SetFilterSource(refNumber);
					} 
					else if (matchType.Equals("ENDSWITH")) 
					{
						search.SetFilterValue(refNumber);
					} 
					else if (matchType.Equals("CONTAINS")) 
					{
						search.SetFilterMode(refNumber);
					} 
					else if (matchType.Equals("EXACT")) 
					{
						search.SetFilterFormat(refNumber);
					} 
					else 
					{
						throw new ProviderException("An unknown matchtype was specified: " + matchType);
					}
				}

				if(! StringHelper.IsNullOrEmpty(entityName)) 
				{
					search.SetFilterType(entityName);
				}

				if(! StringHelper.IsNullOrEmpty(entityId)) 
				{
					search.SetFilterOwner(entityId);
				}

				if(! StringHelper.IsNullOrEmpty(account)) 
				{
					search.SetFilterPath(account);
				}

				if(! StringHelper.IsNullOrEmpty(accountId)) 
				{
					search.SetFilterName(accountId);
				}

				//Start and End Dates
				if(! StringHelper.IsNullOrEmpty(txStartDate)) 
				{
					search.SetFilterSize(txStartDate);
				}
      
				if(! StringHelper.IsNullOrEmpty(txEndDate)) 
				{
					search.SetFilterColor(txEndDate);
				}

				if(! StringHelper.IsNullOrEmpty(txModifiedStartDate)) 
				{
					search.SetFilterTitle(txModifiedStartDate);
				}

				if(! StringHelper.IsNullOrEmpty(txModifiedEndDate)) 
				{
					search.SetFilterPattern(txModifiedEndDate);
				}
      
				if(! StringHelper.IsNullOrEmpty(maxResults))
				{
					try 
					{
						search.SetMaxResults((int)RSBUtils.GetAsLong(maxResults));
					} 
					catch (Exception) 
					{
						throw new ProviderException("A non-integral value was specified for MaxResults, " +
							"which must be an integer.");
					}
				}

				SetSSLTrustSearch(ctx, search);

			} 
			catch (Exception e) 
			{
				throw new ProviderException(e);
			}
		}

		protected internal bool UpdateGroup(LineItemGroupList iGroups, int groupType, 
			RSBContext ctx, int i) 
		{
			//Get Update Specific parameters.
			String lineId = ctx.GetInput("itemlineid", i);
			String itemName = ctx.GetInput("itemname", i);
			String itemId = ctx.GetInput("itemid", i);
			String itemDesc = ctx.GetInput("itemdescription", i);
			String itemQty = ctx.GetInput("itemquantity", i);
			String itemUnit = ctx.GetInput("itemunitofmeasure", i);
			String itemCost = ctx.GetInput("itemcost", i);
			String itemAmount = ctx.GetInput("itemamount", i);

			String itemCust = ctx.GetInput("itemcustomer", i);
			String itemCustId = ctx.GetInput("itemcustomerid", i);
			String itemClass = ctx.GetInput("itemclass", i);
			String itemClassId = ctx.GetInput("itemclassid", i);
			String itemTaxCode = ctx.GetInput("itemtaxcode", i);
			String itemTaxCodeId = ctx.GetInput("itemtaxcodeid", i);
			String itemBillStatus = ctx.GetInput("itembillablestatus", i);
			String itemOverrideAccount = ctx.GetInput("itemoverrideaccount", i);
			String itemOverrideAccountId = ctx.GetInput("itemoverrideaccountid", i);
			String itemGroup = ctx.GetInput("itemgroup", i);
			String itemGroupId = ctx.GetInput("itemgroupid", i);
			String itemOther1 = ctx.GetInput("itemother1", i);
			String itemOther2 = ctx.GetInput("itemother2", i);
			String itemPricelevel = ctx.GetInput("itempricelevel", i);
			String itemPricelevelId = ctx.GetInput("itempricelevelid", i);
			String itemRate = ctx.GetInput("itemrate", i);
			String itemRatePercent = ctx.GetInput("itemratepercent", i);
			String itemServiceDate = ctx.GetInput("itemservicedate", i);
			String itemClosed = ctx.GetInput("itemmanuallyclosed", i);
			String operationType = ctx.GetInput("item_behavior", i);
			String qbxmlver = ctx.GetInput("qbxmlversion");

			//Determine which operation to perform line items.
			int rowIndex = -1;
			
			ELineItemGroups lineGroup = null;

			
			for (int j = 0; j < iGroups.GetCount(); j++) 
			{
				ELineItemGroups currentLineGroup = (ELineItemGroups)iGroups.GetItem(j);
				if (((! StringHelper.IsNullOrEmpty(itemGroupId) && currentLineGroup.GetGroupName().Equals(itemGroupId)) ||
					(! StringHelper.IsNullOrEmpty(itemGroup) && currentLineGroup.GetGroupValue().Equals(itemGroup))) &&
					operationType.ToUpper().Equals("ADD") ||
					(!StringHelper.IsNullOrEmpty(lineId) && currentLineGroup.GetGroupTitle().Equals(lineId) &&
					(operationType.ToUpper().Equals("UPDATE") || operationType.ToUpper().Equals("DELETE")))) 
				{
					lineGroup = currentLineGroup;
					break;
				}
			}
			//Group either doesn't exist, or we need to Add a new one.
			if (operationType.ToUpper().Equals("ADD")) 
			{
				lineId = "-1";
				if (lineGroup == null) 
				{
					if(StringHelper.IsNullOrEmpty(itemGroup) && StringHelper.IsNullOrEmpty(itemGroupId))
						return false;
					//Add new line item group

				
					lineGroup = new ELineItemGroups();
					lineGroup.SetGroupIndex(groupType);
					lineGroup.SetGroupTitle(lineId);
					lineGroup.CreateGroup(qbxmlver);
					if(! StringHelper.IsNullOrEmpty(itemGroupId))
						lineGroup.SetGroupName(itemGroupId);

					if(! StringHelper.IsNullOrEmpty(itemGroup))
						lineGroup.SetGroupValue(itemGroup);

					iGroups.Add(lineGroup);
				}
				if(! StringHelper.IsNullOrEmpty(itemName) || ! StringHelper.IsNullOrEmpty(itemId))
				{
					lineGroup.AddItem();
					rowIndex = lineGroup.GetItemCount() - 1;
				}
				else
				{
					if(!StringHelper.IsNullOrEmpty(itemQty))
						lineGroup.SetGroupFlag(itemQty);
					if(!StringHelper.IsNullOrEmpty(itemUnit))
						lineGroup.SetGroupAlias(itemUnit);
					return true;
				}
			} 
			else if (operationType.ToUpper().Equals("UPDATE")) 
			{
				if (lineGroup == null) 
				{
					for (int j = 0; j < iGroups.GetCount(); j++) 
					{
						ELineItemGroups currentLineGroup = (ELineItemGroups)iGroups.GetItem(j);
						for (int k = 0; k < currentLineGroup.GetItemCount(); k++) 
						{
							if (currentLineGroup.GetItemWeight(k).Equals(lineId)) 
							{
								lineGroup = currentLineGroup;
								rowIndex = k;
								break;
							}
						}
                
						if (lineGroup != null)
							break;
					}
				} 
				else 
				{
					if(! StringHelper.IsNullOrEmpty(itemQty))
						lineGroup.SetGroupFlag(itemQty);
					if(IsPresent(itemUnit))
						lineGroup.SetGroupAlias(itemUnit);
					return true;
				}
			} 
			else if (operationType.ToUpper().Equals("DELETE")) 
			{
				if (lineGroup == null) 
				{
					for (int j = 0; j < iGroups.GetCount(); j++) 
					{
						ELineItemGroups currentLineGroup = (ELineItemGroups)iGroups.GetItem(j);
						for (int k = 0; k < currentLineGroup.GetItemCount(); k++) 
						{
							if (currentLineGroup.GetItemWeight(k).Equals(lineId)) 
							{
								lineGroup = currentLineGroup;
								rowIndex = k;
								break;
							}
						}
                
						if (lineGroup != null)
							break;
					}

					if (lineGroup != null && rowIndex != -1 ) 
					{
						lineGroup.RemoveItem(rowIndex);
						return true;

					} 
					return false; //Fail silently
				} 
				else 
				{
					iGroups.Remove(lineGroup);
					return false;//no need to check values
				}
			}

			if (lineGroup == null || rowIndex == -1) 
			{//Something has gone terribly wrong. Bail out.
				return false;
			}

			//TxLineId:
			lineGroup.SetItemWeight(rowIndex, lineId);
			if(! StringHelper.IsNullOrEmpty(itemQty))
				lineGroup.SetItemOption(rowIndex, itemQty);
			if(IsPresent(itemUnit))
				lineGroup.SetItemOwner(rowIndex, itemUnit);
			if(! StringHelper.IsNullOrEmpty(itemName))
				lineGroup.SetItemBarcode(rowIndex, itemName);
			if(! StringHelper.IsNullOrEmpty(itemId))
				lineGroup.SetItemSku(rowIndex, itemId);
			if(IsPresent(itemDesc))
				lineGroup.SetItemLabel(rowIndex, itemDesc);
			if(! StringHelper.IsNullOrEmpty(itemCost))
				lineGroup.SetItemAmount(rowIndex, itemCost);
			if(! StringHelper.IsNullOrEmpty(itemAmount))
				lineGroup.SetItemCaption(rowIndex, itemAmount);

			if(IsPresent(itemCust))
				lineGroup.SetItemTag(rowIndex, itemCust);
			if(IsPresent(itemCustId))
				lineGroup.SetItemNote(rowIndex, itemCustId);
			if(IsPresent(itemClass))
				lineGroup.SetItemCode(rowIndex, itemClass);
			if(IsPresent(itemClassId))
				lineGroup.SetItemUnit(rowIndex, itemClassId);
			if(IsPresent(itemTaxCode))
				lineGroup.SetItemStatus(rowIndex, itemTaxCode);
			if(IsPresent(itemTaxCodeId))
				lineGroup.SetItemLevel(rowIndex, itemTaxCodeId);
			if(IsPresent(itemOther1))
				lineGroup.SetItemColor(rowIndex, itemOther1);
			if(IsPresent(itemOther2))
				lineGroup.SetItemSize(rowIndex, itemOther2);
			if(IsPresent(itemServiceDate))
				lineGroup.SetItemPriority(rowIndex, NormalizeDate(itemServiceDate));
			//Set Invoice Specific params

			if(! StringHelper.IsNullOrEmpty(itemBillStatus))
				lineGroup.SetItemQuantity(rowIndex, BillableStatusMapper.ParseBillableStatus(itemBillStatus));
			if(IsPresent(itemOverrideAccount))
				lineGroup.SetItemFormat(rowIndex, itemOverrideAccount);
			if(IsPresent(itemOverrideAccountId))
				lineGroup.SetItemStyle(rowIndex, itemOverrideAccountId);
			if(IsPresent(itemClosed))
			{
				if(RSBUtils.GetAsBool(itemClosed))
					lineGroup.SetItemIndex(rowIndex, 1);
				else 
					lineGroup.SetItemIndex(rowIndex, 2);
			}
			//Set Estimate Specific params
			//Cost
			if(! StringHelper.IsNullOrEmpty(itemRate)) 
			{
				lineGroup.SetItemGroupKey(rowIndex, itemRate);
				//Make sure we do this AFTER SetCost 
			}
			else if(! StringHelper.IsNullOrEmpty(itemRatePercent))
			{
				lineGroup.SetItemRank(rowIndex, itemRatePercent);
			}
			else 
			{
				if(! StringHelper.IsNullOrEmpty(itemPricelevel))
					lineGroup.SetItemSuffix(rowIndex, itemPricelevel);
				else if(! StringHelper.IsNullOrEmpty(itemPricelevelId))
					lineGroup.SetItemPrefix(rowIndex, itemPricelevelId);
			}

			if(operationType.ToUpper().Equals("UPDATE") && StringHelper.IsNullOrEmpty(itemAmount)) 
			{
				//Re-calculate
				//Get Old Quantity,Cost. New Quantity
				double newAmount = 0;
				double quantity = 0;
				double cost = 0;
				quantity = ToDouble(lineGroup.GetItemAmount(rowIndex));
				newAmount = ToDouble(lineGroup.GetItemGroupKey(rowIndex));
				cost = ToDouble(lineGroup.GetItemOption(rowIndex));
				if (quantity >= 0 && cost >= 0) 
				{
					lineGroup.SetItemCaption(rowIndex, ToString(quantity * cost));
				}
			}

			return true;
		}

		protected internal void ParseObjTree(RSBContext ctx, XmlClient parser, String root)
		{
			parser.SetSource(root);
			for (int i = 0; i < parser.GetAttributeCount(); i++)
			{
				String childName = parser.GetAttributeName(i);
				if (childName.Equals("LinkedTxn") || childName.EndsWith("LineRet") || childName.Equals("JournalDebitLine") ||
					childName.Equals("JournalCreditLine") || childName.Equals("RelatedUnit") || childName.Equals("DefaultUnit"))
				{
					parser.SetSource(root + "/[" + (i + 1) + "]");
					if (childName.Equals("LineRet"))
						ctx.SetOutput("LineAggregateAgg#", parser.GetStatus());
					else
						ctx.SetOutput(childName + "Agg#", parser.GetStatus());
					ParseObjTree(ctx, parser, root + "/[" + (i + 1) + "]/");
					parser.SetSource(root);
				}
				else if (StringHelper.IsNullOrEmpty(parser.GetAttributeValue(i)))
				{
					ParseObjTree(ctx, parser, root + "/" + parser.GetAttributeName(i));
				}
				else if (StringUtil.Substring(root, 1).IndexOf("/") > -1)
				{
					String path = StringHelper.Replace(parser.GetInput().Substring(parser.GetInput().Substring(1).IndexOf("/") + 2), "/", "_");
					ctx.SetOutput(path + "_" + parser.GetAttributeName(i) + "#", parser.GetAttributeValue(i));
				}
				else
				{
					ctx.SetOutput(parser.GetAttributeName(i) + "#", parser.GetAttributeValue(i));
				}
			}

			if (root.IndexOf("/" + parser.GetOutput()) > 0)
				parser.SetSource("..");
		}
		
		protected internal virtual int GetJobType() 
		{
			int jobType = -1;
			return jobType;
		}

		internal bool IsPresent(String value)
		{
			return ((GetJobType() == UPDATE) ? value != null : ! (value == null || value.Equals("")));
		}

		protected internal void EnsureQbXmlVer(String qbxmlVer, double minVer)
		{			
			double ver = ToDouble(qbxmlVer);
			
			if(ver < minVer)
				throw new ProviderException("The lowest QB Xml version requested by the operation is "+minVer+".");
		}

		protected internal String NormalizeDate(String value) 
		{
			return ( (StringHelper.IsNullOrEmpty(value)) ? "" : LenientDateTime.Parse(value).ToFormattedString("yyyy-MM-dd") );
		}

		protected internal String NormalizeDateTime(String value) 
		{
			return ( (StringHelper.IsNullOrEmpty(value)) ? "" : LenientDateTime.Parse(value).ToFormattedString("") );
		}

		protected internal String NormalizeDateTime(RSBContext ctx, String value) 
		{
			String connectionString = ctx.GetInput("conn");
			if(connectionString != null && connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0) 
			{
				usesessionticket = true;

			}
			if(usesessionticket) 
			{
				return NormalizeDate(value);
			}
			return NormalizeDateTime(value);
		}

		/// <summary>
		/// Trims whitespace , remove bland line, converts the string into a string array based on the
		/// </summary>
		/// <param name="street">The entire lines of String.</param>
		/// <returns></returns>
		protected internal string[] GetStreetLines(String street) 
		{
			string[] streetlines = new string[0];
			if(!StringHelper.IsNullOrEmpty(street)) 
			{
				streetlines = street.Trim().Replace("\r", "").Split('\n');
				if(streetlines.Length > 1) 
				{
					string[] temp = new string[streetlines.Length];
					int tempcounter = 0;
					for(int i=0; i < streetlines.Length; i++) 
					{
						if(!streetlines[i].Replace(" ", "").Equals("")) 
						{
							temp[tempcounter] = streetlines[i];
							tempcounter++;
						}
					}
					streetlines = new string[tempcounter];
					for(int i=0; i < tempcounter; i++) 
					{
						streetlines[i] = temp[i].Trim();
					}
				}
			}
			return streetlines;
		}

		protected internal void WriteToFile(RSBContext ctx, String data) 
		{
			String filepath = ctx.GetInput("writetofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				StringHelper.WriteStringToFile(ctx, data, filepath, false);
				ctx.PushItem("writetofile", "The request XML aggregate is save to "+filepath);
			}
		}

		protected internal void LogSearch(RSBContext ctx, EObjSearch eobj) 
		{
			String logfile = ctx.GetInput("logfile");

			if(!StringHelper.IsNullOrEmpty(logfile)) 
			{

				String verbosity = ctx.GetInput("verbosity");
				if(StringHelper.IsNullOrEmpty(verbosity))
					verbosity = "2";
				String now = StringHelper.FormatTimeInstantUTC(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

				StringHelper.LogToFile(ctx, "\r\n" + now + "\t" + verbosity + "\tSearch Request:\r\n"+eobj.ExecuteSearch("SearchAggregate")+"\r\n", logfile);
			}
		}

		protected internal void LogText(RSBContext ctx, String text) 
		{
			String logfile = ctx.GetInput("logfile");

			if(!StringHelper.IsNullOrEmpty(logfile)) 
			{

				String verbosity = ctx.GetInput("verbosity");
				if(StringHelper.IsNullOrEmpty(verbosity))
					verbosity = "2";
				String now = StringHelper.FormatTimeInstantUTC(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

				StringHelper.LogToFile(ctx, "\r\n" + now + "\t" + verbosity + "\t"+ text +"\r\n", logfile);
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EObjSearch eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ExecuteSearch("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECompany eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.GetConfigValue("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EQBObject eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.GetResolvedName("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECustomer eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EAccount eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ExecuteCommand("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EBill eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ProcessText("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EBillPayment eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ProcessPaymentText("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECCCharge eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ComputeCheckDigit("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECCCredit eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.TranslateCode("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECheck eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.GetConfigValue("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ECreditMemo eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EDeposit eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.TransformDeposit("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EEmployee eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.TransformEmployee("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EEstimate eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ProcessIR("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EAdjustInventory eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ExecuteCommand("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EInvoice eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.TransformText("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EItem eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ConvertText("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EJournalEntry eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.LookupEntry("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EPurchaseOrder eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ResolveName("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EReceivePayment eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.ResolveName("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ESalesOrder eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.LookupCode("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ESalesReceipt eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, ETimeTracking eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EVendor eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EVendorCredit eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Config("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void CheckRecordToFile(RSBContext ctx, EItemReceipt eobj) 
		{
			String filepath = ctx.GetInput("recordtofile");
			if(!StringHelper.IsNullOrEmpty(filepath)) 
			{
				eobj.Lookup("RecordToFile=\""+filepath+"\"");
			}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EObjSearch qbobj) 
		{
			OpenQBConnection(ctx, qbobj, "");
		}

		protected internal void OpenQBConnection(RSBContext ctx, EObjSearch qbobj, String connectionguid) 
		{

			//Common.
			qbobj.ExecuteSearch("EnforceMaxLength=False");
			qbobj.ExecuteSearch("IgnoreQBOEWarnings=True");
			//AuthFlags for opening a new session in QuickBooks.
			qbobj.ExecuteSearch("AuthFlags=15");

			//CheckRecordToFile, for debugging only.
			CheckRecordToFile(ctx, qbobj);

			//QBXML ver
			String qbxmlver = ctx.GetInput("qbxmlversion");
			qbobj.SetSearchPath(qbxmlver);

			//Try Connection String
			String connectionString = ctx.GetInput("conn");
			String sessionTicket;
			if (! StringHelper.IsNullOrEmpty(connectionString)) 
			{
				qbobj.SetSearchText(connectionString);
				if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
				{
					usesessionticket = true;
				}
			}

			//load session ticket from table
			sessionTicket = (string)sessionTickets.Get(connectionString);

			bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

			bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
			if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				beIgnored = true;//In this case DoQBRequest will not save to xml file. 

			SetSSLTrustSearch(ctx, qbobj);

			//Open QB Connection and Start QBOE session if required.
			if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
			{
				qbobj.ExecuteSearch("QBOEFinalSessionTicket=" + sessionTicket);
			} 
			else 
			{
				//Only Open File if it is not open
				if(! beIgnored)
					qbobj.ClearSearch();

				//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
				if(usesessionticket) 
				{
					sessionTickets.Put(connectionString, qbobj.ExecuteSearch("QBOEFinalSessionTicket"));
				}
				LogText(ctx, "Opened connection "+connectionguid);
			}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECustomer qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EQBObject qbobj) 
		{

				//Common.
				qbobj.GetResolvedName("EnforceMaxLength=False");
				qbobj.GetResolvedName("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.GetResolvedName("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetNote(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetCode(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.GetResolvedName("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Void();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.GetResolvedName("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EAccount qbobj) 
		{

				//Common.
				qbobj.ExecuteCommand("EnforceMaxLength=False");
				qbobj.ExecuteCommand("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ExecuteCommand("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetParentAccount(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetCode(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ExecuteCommand("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Close();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ExecuteCommand("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EBill qbobj) 
		{

				//Common.
				qbobj.ProcessText("EnforceMaxLength=False");
				qbobj.ProcessText("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ProcessText("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.WriteDeltaText(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.WriteBetaText(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ProcessText("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ExecuteOperationFive();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ProcessText("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EBillPayment qbobj) 
		{

				//Common.
				qbobj.ProcessPaymentText("EnforceMaxLength=False");
				qbobj.ProcessPaymentText("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ProcessPaymentText("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.ExecutePaymentOperationTwo(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.WritePaymentTextEight(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ProcessPaymentText("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ExecutePaymentOperationSeven();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ProcessPaymentText("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECCCharge qbobj) 
		{

				//Common.
				qbobj.ComputeCheckDigit("EnforceMaxLength=False");
				qbobj.ComputeCheckDigit("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ComputeCheckDigit("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetFooterText(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQuaternaryText(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ComputeCheckDigit("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ResetState();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ComputeCheckDigit("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECCCredit qbobj) 
		{

				//Common.
				qbobj.TranslateCode("EnforceMaxLength=False");
				qbobj.TranslateCode("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.TranslateCode("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetCardPostalCode(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetCardVerification(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.TranslateCode("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Cancel();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.TranslateCode("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECheck qbobj) 
		{

				//Common.
				qbobj.GetConfigValue("EnforceMaxLength=False");
				qbobj.GetConfigValue("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.GetConfigValue("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetSenderPhone(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetSenderRegion(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.GetConfigValue("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.CommitChanges();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.GetConfigValue("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECreditMemo qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EDeposit qbobj) 
		{

				//Common.
				qbobj.TransformDeposit("EnforceMaxLength=False");
				qbobj.TransformDeposit("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.TransformDeposit("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetCustomerName(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetRoutingNumber(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.TransformDeposit("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ReleaseDeposit();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.TransformDeposit("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EEmployee qbobj) 
		{

				//Common.
				qbobj.TransformEmployee("EnforceMaxLength=False");
				qbobj.TransformEmployee("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.TransformEmployee("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetRegion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetCostCenter(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.TransformEmployee("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ReleaseEmployee();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.TransformEmployee("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EEstimate qbobj) 
		{

				//Common.
				qbobj.ProcessIR("EnforceMaxLength=False");
				qbobj.ProcessIR("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ProcessIR("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.WriteNb(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.WriteYIa(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ProcessIR("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ResetYWc();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ProcessIR("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EAdjustInventory qbobj) 
		{

				//Common.
				qbobj.ExecuteCommand("EnforceMaxLength=False");
				qbobj.ExecuteCommand("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ExecuteCommand("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetLocation(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetInventoryReference(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ExecuteCommand("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Post();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ExecuteCommand("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EInvoice qbobj) 
		{

				//Common.
				qbobj.TransformText("EnforceMaxLength=False");
				qbobj.TransformText("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.TransformText("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetAttachmentName(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetSignatureName(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.TransformText("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ClearErrors();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.TransformText("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EItem qbobj) 
		{

				//Common.
				qbobj.ConvertText("EnforceMaxLength=False");
				qbobj.ConvertText("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ConvertText("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetRemarks(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetSerialNumber(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ConvertText("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.ResetItem();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ConvertText("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EJournalEntry qbobj) 
		{

				//Common.
				qbobj.LookupEntry("EnforceMaxLength=False");
				qbobj.LookupEntry("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.LookupEntry("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetEntryReference(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetEntryDate(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.LookupEntry("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Commit();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.LookupEntry("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EPurchaseOrder qbobj) 
		{

				//Common.
				qbobj.ResolveName("EnforceMaxLength=False");
				qbobj.ResolveName("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ResolveName("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetComments(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetStatus(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ResolveName("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Void();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ResolveName("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EVendor qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EReceivePayment qbobj) 
		{

				//Common.
				qbobj.ResolveName("EnforceMaxLength=False");
				qbobj.ResolveName("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.ResolveName("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetPaidOnAlt(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetIsPaid(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.ResolveName("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Void();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.ResolveName("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ESalesOrder qbobj) 
		{

				//Common.
				qbobj.LookupCode("EnforceMaxLength=False");
				qbobj.LookupCode("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.LookupCode("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetTerritoryCode(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetSalesRepCode(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.LookupCode("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.RefreshOrder();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.LookupCode("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ESalesReceipt qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ETimeTracking qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EVendorCredit qbobj) 
		{

				//Common.
				qbobj.Config("EnforceMaxLength=False");
				qbobj.Config("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Config("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetQBXMLVersion(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetQBConnectionString(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Config("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.OpenQBConnection();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Config("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, ECompany qbobj) 
		{

				//Common.
				qbobj.GetConfigValue("EnforceMaxLength=False");
				qbobj.GetConfigValue("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.GetConfigValue("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetCompanyAddress(qbxmlver);


				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetCompanyName(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.GetConfigValue("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.GetConfigValue("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void OpenQBConnection(RSBContext ctx, EItemReceipt qbobj) 
		{

				//Common.
				qbobj.Lookup("EnforceMaxLength=False");
				qbobj.Lookup("IgnoreQBOEWarnings=True");
				//AuthFlags for opening a new session in QuickBooks.
				qbobj.Lookup("AuthFlags=15");

				//CheckRecordToFile, for debugging only.
				CheckRecordToFile(ctx, qbobj);

				//QBXML ver
				String qbxmlver = ctx.GetInput("qbxmlversion");
				qbobj.SetExtraField(qbxmlver);

				//Try Connection String
				String connectionString = ctx.GetInput("conn");
				String sessionTicket;
				if (! StringHelper.IsNullOrEmpty(connectionString)) 
				{
					qbobj.SetFootnote(connectionString);
					if(connectionString.ToLower().IndexOf("qboeconnectionticket") >= 0)
					{
						usesessionticket = true;
					}
				}

				//load session ticket from table
				sessionTicket = (string)sessionTickets.Get(connectionString);

				bool uselastsession = StringHelper.GetAsBool(ctx.GetInput("uselastsession"), false);//default is false.

				bool beIgnored = false;//Utilized to avoid save to xml file and OpenFile/CloseFile again.
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;//In this case DoQBRequest will not save to xml file. 

				SetSSLTrustSearch(ctx, qbobj);

				//Open QB Connection and Start QBOE session if required.
				if (usesessionticket && uselastsession && ! StringHelper.IsNullOrEmpty(sessionTicket)) 
				{
					qbobj.Lookup("QBOEFinalSessionTicket=" + sessionTicket);
				} 
				else 
				{
					//Only Open File if it is not open
					if(! beIgnored)
						qbobj.Commit();

					//if the connection is using session ticket to connect, store the session ticket, so that it can be utilized in when connect next time.
					if(usesessionticket) 
					{
						sessionTickets.Put(connectionString, qbobj.Lookup("QBOEFinalSessionTicket"));
					}
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EObjSearch qbobj) 
		{
			CloseQBConnection(ctx, qbobj, "");
		}

		protected internal void CloseQBConnection(RSBContext ctx, EObjSearch qbobj, String connectionguid) 
		{
			bool beIgnored = false;
			if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
				beIgnored = true;

			try 
			{
				if (! beIgnored) 
				{
					qbobj.StartSearch(); 
					LogText(ctx, "Closed connection "+connectionguid);
					if (connectionTable.ContainsKey(connectionguid))
						connectionTable.Remove(connectionguid);
				}
			} 
			catch (Exception e) 
			{
				//Ignore this exception. //Probably due to network problems etc
			}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ECustomer qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EQBObject qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Save();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EAccount qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Disconnect();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EBill qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ExecuteOperationTwo();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EBillPayment qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ExecutePaymentOperationFour();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ECCCharge qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ValidateCharge();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ECCCredit qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Capture();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ECheck qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ProcessPayment();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ECreditMemo qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EDeposit qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ValidateDeposit();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EEmployee qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ValidateEmployee();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EEstimate qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.ResetYWb();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EAdjustInventory qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Discard();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EInvoice qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CheckInvoice();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EItem qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CommitItem();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EJournalEntry qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Unpost();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EPurchaseOrder qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Print();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EVendor qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EReceivePayment qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Post();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ESalesOrder qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CancelOrder();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ESalesReceipt qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, ETimeTracking qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}
		protected internal void CloseQBConnection(RSBContext ctx, EVendorCredit qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.CloseQBConnection();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}

		protected internal void CloseQBConnection(RSBContext ctx, EItemReceipt qbobj) 
		{
				bool beIgnored = false;
				if(! StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile")))
					beIgnored = true;

				try 
				{
					//Logout of the QB Connection if the session isn't being reused.
					if(! beIgnored) 
					{
						qbobj.Load();
					}
				} 
				catch (Exception e) 
				{
					//Ignore this exception. //Probably due to network problems etc
				}
		}
	 }
}

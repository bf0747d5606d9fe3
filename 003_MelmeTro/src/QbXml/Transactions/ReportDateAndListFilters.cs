/*
 * Builds the optional filter sections of report queries as XML. Choices such as date macros,
 * account kinds, entity kinds and list element kinds are closed sets of singleton objects, and
 * each set has a case-insensitive Parse method. The filter classes derive from XmlSection, hold
 * what the caller picked, and write it in WriteContent. A caller creates a filter, fills it
 * through setters or text parsers such as ParseRange and AddFromText, and IsEnabled then reports
 * whether anything was picked. The account, entity and item filters add a type choice that, when
 * it is not None, is written instead of the list selection.
 */
namespace QbXml.Transactions
{
	/// <summary>
	/// A closed set of named date macros. The private constructor means the static fields below are
	/// the only instances, so callers can compare macros with == and get reference equality.
	/// </summary>
	internal sealed class DateMacroType
	{
		/// <summary>
		/// The text passed to each constructor is what GetValue returns and what DateMacroFilter
		/// writes as element content, so the spelling and casing here must stay exactly as the
		/// receiving side expects.
		/// </summary>
		public static readonly DateMacroType All = new DateMacroType("All");
		public static readonly DateMacroType Today = new DateMacroType("Today");
		public static readonly DateMacroType ThisWeek = new DateMacroType("ThisWeek");
		public static readonly DateMacroType ThisWeekToDate = new DateMacroType("ThisWeekToDate");
		public static readonly DateMacroType ThisMonth = new DateMacroType("ThisMonth");
		public static readonly DateMacroType ThisMonthToDate = new DateMacroType("ThisMonthToDate");
		public static readonly DateMacroType ThisQuarter = new DateMacroType("ThisQuarter");
		public static readonly DateMacroType ThisQuarterToDate = new DateMacroType("ThisQuarterToDate");
		public static readonly DateMacroType ThisYear = new DateMacroType("ThisYear");
		public static readonly DateMacroType ThisYearToDate = new DateMacroType("ThisYearToDate");
		public static readonly DateMacroType Yesterday = new DateMacroType("Yesterday");
		public static readonly DateMacroType LastWeek = new DateMacroType("LastWeek");
		public static readonly DateMacroType LastWeekToDate = new DateMacroType("LastWeekToDate");
		public static readonly DateMacroType LastMonth = new DateMacroType("LastMonth");
		public static readonly DateMacroType LastMonthToDate = new DateMacroType("LastMonthToDate");
		public static readonly DateMacroType LastQuarter = new DateMacroType("LastQuarter");
		public static readonly DateMacroType LastQuarterToDate = new DateMacroType("LastQuarterToDate");
		public static readonly DateMacroType LastYear = new DateMacroType("LastYear");
		public static readonly DateMacroType LastYearToDate = new DateMacroType("LastYearToDate");
		public static readonly DateMacroType NextWeek = new DateMacroType("NextWeek");
		public static readonly DateMacroType NextFourWeeks = new DateMacroType("NextFourWeeks");
		public static readonly DateMacroType NextMonth = new DateMacroType("NextMonth");
		public static readonly DateMacroType NextQuarter = new DateMacroType("NextQuarter");
		public static readonly DateMacroType NextYear = new DateMacroType("NextYear");

		/// <summary>
		/// Static field initializers run in textual order, so this field must stay below every
		/// instance it reads. If it were moved above them, those fields would still be null and
		/// building this string would throw. The result is the upper-cased names joined by ", ",
		/// for example "ALL, TODAY, THISWEEK, ...".
		/// </summary>
		private static readonly string validValues = All.GetValue().ToUpper() + ", " + Today.GetValue().ToUpper() + ", " + ThisWeek.GetValue().ToUpper() + ", " + ThisWeekToDate.GetValue().ToUpper() + ", " + ThisMonth.GetValue().ToUpper() + ", " + ThisMonthToDate.GetValue().ToUpper() + ", " + ThisQuarter.GetValue().ToUpper() + ", " + ThisQuarterToDate.GetValue().ToUpper() + ", " + ThisYear.GetValue().ToUpper() + ", " + ThisYearToDate.GetValue().ToUpper() + ", " + Yesterday.GetValue().ToUpper() + ", " + LastWeek.GetValue().ToUpper() + ", " + LastWeekToDate.GetValue().ToUpper() + ", " + LastMonth.GetValue().ToUpper() + ", " + LastMonthToDate.GetValue().ToUpper() + ", " + LastQuarter.GetValue().ToUpper() + ", " + LastQuarterToDate.GetValue().ToUpper() + ", " + LastYear.GetValue().ToUpper() + ", " + LastYearToDate.GetValue().ToUpper() + ", " + NextWeek.GetValue().ToUpper() + ", " + NextFourWeeks.GetValue().ToUpper() + ", " + NextMonth.GetValue().ToUpper() + ", " + NextQuarter.GetValue().ToUpper() + ", " + NextYear.GetValue().ToUpper();
		private string value = "";

		/// <summary>
		/// Only reachable from the static fields of this class, which keeps the set fixed.
		/// </summary>
		private DateMacroType(string value)
		{
			this.value = value;
		}

		/// <summary>
		/// Returns the constructor text unchanged, in its original mixed case.
		/// </summary>
		public string GetValue()
		{
			string current = this.value;

			string result = current;
			return result;
		}

		/// <summary>
		/// Maps text to one of the static instances by comparing lower-cased forms, so "thisweek",
		/// "THISWEEK" and "ThisWeek" all return ThisWeek. The input is not trimmed, so " Today"
		/// with a leading space is rejected. Because the result is always an existing instance,
		/// callers may compare it with ==.
		/// </summary>
		public static DateMacroType Parse(string text)
		{
			string lower;
			bool notMatched;

			// A null input throws ProviderException rather than failing later on ToLower.
			bool isNull = text == null;
			if (isNull)
			{
				throw new ProviderException("DateMacroType parsing error. The value cannot be null.");
			}

			// The input is lower-cased once here. Each candidate is lower-cased again on every
			// call, using the current culture in both places.
			lower = text.ToLower();
			// Candidates are tried in the same order as the static fields are declared, and the
			// first match returns at once. Since all the names differ after lower-casing, the
			// order does not change which instance is returned.
			notMatched = !All.GetValue().ToLower().Equals(lower);
			if (notMatched)
			{
				notMatched = !Today.GetValue().ToLower().Equals(lower);
				if (notMatched)
				{
					notMatched = !ThisWeek.GetValue().ToLower().Equals(lower);
					if (notMatched)
					{
						notMatched = !ThisWeekToDate.GetValue().ToLower().Equals(lower);
						if (notMatched)
						{
							notMatched = !ThisMonth.GetValue().ToLower().Equals(lower);
							if (notMatched)
							{
								notMatched = !ThisMonthToDate.GetValue().ToLower().Equals(lower);
								if (notMatched)
								{
									notMatched = !ThisQuarter.GetValue().ToLower().Equals(lower);
									if (notMatched)
									{
										notMatched = !ThisQuarterToDate.GetValue().ToLower().Equals(lower);
										if (notMatched)
										{
											notMatched = !ThisYear.GetValue().ToLower().Equals(lower);
											if (notMatched)
											{
												notMatched = !ThisYearToDate.GetValue().ToLower().Equals(lower);
												if (notMatched)
												{
													notMatched = !Yesterday.GetValue().ToLower().Equals(lower);
													if (notMatched)
													{
														notMatched = !LastWeek.GetValue().ToLower().Equals(lower);
														if (notMatched)
														{
															notMatched = !LastWeekToDate.GetValue().ToLower().Equals(lower);
															if (notMatched)
															{
																notMatched = !LastMonth.GetValue().ToLower().Equals(lower);
																if (notMatched)
																{
																	notMatched = !LastMonthToDate.GetValue().ToLower().Equals(lower);
																	if (notMatched)
																	{
																		notMatched = !LastQuarter.GetValue().ToLower().Equals(lower);
																		if (notMatched)
																		{
																			notMatched = !LastQuarterToDate.GetValue().ToLower().Equals(lower);
																			if (notMatched)
																			{
																				notMatched = !LastYear.GetValue().ToLower().Equals(lower);
																				if (notMatched)
																				{
																					notMatched = !LastYearToDate.GetValue().ToLower().Equals(lower);
																					if (notMatched)
																					{
																						notMatched = !NextWeek.GetValue().ToLower().Equals(lower);
																						if (notMatched)
																						{
																							notMatched = !NextFourWeeks.GetValue().ToLower().Equals(lower);
																							if (notMatched)
																							{
																								notMatched = !NextMonth.GetValue().ToLower().Equals(lower);
																								if (notMatched)
																								{
																									notMatched = !NextQuarter.GetValue().ToLower().Equals(lower);
																									if (notMatched)
																									{
																										notMatched = !NextYear.GetValue().ToLower().Equals(lower);
																										if (notMatched)
																										{
																											// Reached only after all candidates fail. The
																											// message repeats the raw input, so callers can show
																											// it next to GetValidValues.
																											throw new ProviderException("DateMacroType parsing error. The value [" + text + "] is not recognized as a valid value.");
																										}
																										else
																										{
																											return NextYear;
																										}
																									}
																									else
																									{
																										return NextQuarter;
																									}
																								}
																								else
																								{
																									return NextMonth;
																								}
																							}
																							else
																							{
																								return NextFourWeeks;
																							}
																						}
																						else
																						{
																							return NextWeek;
																						}
																					}
																					else
																					{
																						return LastYearToDate;
																					}
																				}
																				else
																				{
																					return LastYear;
																				}
																			}
																			else
																			{
																				return LastQuarterToDate;
																			}
																		}
																		else
																		{
																			return LastQuarter;
																		}
																	}
																	else
																	{
																		return LastMonthToDate;
																	}
																}
																else
																{
																	return LastMonth;
																}
															}
															else
															{
																return LastWeekToDate;
															}
														}
														else
														{
															return LastWeek;
														}
													}
													else
													{
														return Yesterday;
													}
												}
												else
												{
													return ThisYearToDate;
												}
											}
											else
											{
												return ThisYear;
											}
										}
										else
										{
											return ThisQuarterToDate;
										}
									}
									else
									{
										return ThisQuarter;
									}
								}
								else
								{
									return ThisMonthToDate;
								}
							}
							else
							{
								return ThisMonth;
							}
						}
						else
						{
							return ThisWeekToDate;
						}
					}
					else
					{
						return ThisWeek;
					}
				}
				else
				{
					return Today;
				}
			}
			else
			{
				return All;
			}
		}

		/// <summary>
		/// Returns the precomputed list of accepted names, suited for error or help text. Parse
		/// accepts the same names in any casing.
		/// </summary>
		public static string GetValidValues()
		{
			string current = DateMacroType.validValues;

			string result = current;
			return result;
		}

		/// <summary>
		/// Declaring an explicit static constructor, even an empty one, makes the runtime run the
		/// static field initializers at first use of the type instead of at a moment it picks
		/// earlier.
		/// </summary>
		static DateMacroType()
		{
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// An XmlSection whose whole content is the text of one DateMacroType. The caller supplies the
	/// element name, so the same class can serve different report requests.
	/// </summary>
	internal sealed class DateMacroFilter : XmlSection
	{
		/// <summary>
		/// Also internal and writable directly. SetDateMacro and the constructor assign the same
		/// field.
		/// </summary>
		internal DateMacroType DateMacro = null;

		/// <summary>
		/// The macro may be passed as null here, but it has to be set before the section is
		/// written.
		/// </summary>
		public DateMacroFilter(DateMacroType dateMacro, string name) : base(name)
		{
			this.DateMacro = dateMacro;
		}

		public void SetDateMacro(DateMacroType dateMacro)
		{
			this.DateMacro = dateMacro;
		}

		public DateMacroType GetDateMacro()
		{
			DateMacroType current = this.DateMacro;

			DateMacroType result = current;
			return result;
		}

		/// <summary>
		/// Writes only the macro text, such as "ThisMonthToDate", with no child elements. If
		/// DateMacro is still null, GetValue throws a NullReferenceException.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			writer.Append(this.GetDateMacro().GetValue());
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// An XmlSection holding an optional start date and an optional end date. Each date is written
	/// as a child element whose name the caller chooses, so different report requests can reuse
	/// this class with their own element names.
	/// </summary>
	internal sealed class DateRangeFilter : XmlSection
	{
		/// <summary>
		/// The format yields a four-digit year, two-digit month and two-digit day joined by
		/// hyphens, and drops any time of day. It is used for both child elements and for ToString.
		/// </summary>
		public static readonly string DateFormat = "yyyy-MM-dd";

		/// <summary>
		/// Null means the bound is not set. Unset bounds are skipped when writing and count as
		/// absent in IsEnabled.
		/// </summary>
		public System.Nullable<System.DateTime> FromDate = default(System.Nullable<System.DateTime>);
		/// <summary>
		/// Element name used for FromDate in WriteContent. It is fixed at construction and has no
		/// setter.
		/// </summary>
		private string fromElementName;
		public System.Nullable<System.DateTime> ToDate = default(System.Nullable<System.DateTime>);
		private string toElementName;

		/// <summary>
		/// The name belongs to the outer section. The other two arguments name the child elements
		/// written for the start and end dates.
		/// </summary>
		public DateRangeFilter(string name, string fromElementName, string toElementName) : base(name)
		{
			this.fromElementName = fromElementName;
			this.toElementName = toElementName;
		}

		public void SetFromDate(System.DateTime date)
		{
			this.FromDate = new System.Nullable<System.DateTime>(date);
		}

		/// <summary>
		/// System.DateTime.Parse reads the text with the current culture's rules. It throws
		/// FormatException on text it cannot read and ArgumentNullException on null, and FromDate
		/// is left unchanged in both cases.
		/// </summary>
		public void SetFromDateText(string text)
		{
			System.DateTime date = System.DateTime.Parse(text);

			this.SetFromDate(date);
		}

		public System.Nullable<System.DateTime> GetFromDate()
		{
			System.Nullable<System.DateTime> current = this.FromDate;

			System.Nullable<System.DateTime> result = current;
			return result;
		}

		/// <summary>
		/// Returns an empty string when FromDate is unset. Otherwise it returns the date in
		/// DateFormat, so any time of day held in the value is not shown.
		/// </summary>
		public string GetFromDateText()
		{
			string text = "";
			bool hasValue;

			hasValue = this.FromDate.HasValue;
			if (hasValue)
			{
				text = this.FromDate.Value.ToString(DateRangeFilter.DateFormat);
			}

			string result = text;
			return result;
		}

		public void SetToDate(System.DateTime date)
		{
			this.ToDate = new System.Nullable<System.DateTime>(date);
		}

		/// <summary>
		/// Same parsing rules and failure behaviour as SetFromDateText, applied to ToDate.
		/// </summary>
		public void SetToDateText(string text)
		{
			System.DateTime date = System.DateTime.Parse(text);

			this.SetToDate(date);
		}

		public System.Nullable<System.DateTime> GetToDate()
		{
			System.Nullable<System.DateTime> current = this.ToDate;

			System.Nullable<System.DateTime> result = current;
			return result;
		}

		/// <summary>
		/// Returns an empty string when ToDate is unset, otherwise the date in DateFormat.
		/// </summary>
		public string GetToDateText()
		{
			string text = "";
			bool hasValue;

			hasValue = this.ToDate.HasValue;
			if (hasValue)
			{
				text = this.ToDate.Value.ToString(DateRangeFilter.DateFormat);
			}

			string result = text;
			return result;
		}

		/// <summary>
		/// Writes the start element before the end element and leaves out either one when its bound
		/// is unset. A filter with only ToDate set therefore produces just the end element.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			bool hasValue;

			hasValue = this.FromDate.HasValue;
			if (hasValue)
			{
				(new XmlSection(this.fromElementName, this.GetFromDateText())).Write(writer);
			}

			hasValue = this.ToDate.HasValue;
			if (hasValue)
			{
				(new XmlSection(this.toElementName, this.GetToDateText())).Write(writer);
			}
		}

		/// <summary>
		/// True when at least one bound is set, which matches WriteContent producing at least one
		/// child element.
		/// </summary>
		public override bool IsEnabled()
		{
			bool enabled = (this.GetFromDate().HasValue || this.GetToDate().HasValue) ? true : false;

			bool result = enabled;
			return result;
		}

		/// <summary>
		/// Reads a range written as "start:end", the same shape ToString produces. Null throws
		/// ProviderException, and any split that does not give exactly two parts also throws, with
		/// the input in the message.
		/// </summary>
		public void ParseRange(string text)
		{
			string[] parts;
			bool check;

			check = text == null;
			if (check)
			{
				throw new ProviderException("DateRange parsing error. The value cannot be null.");
			}

			// Each part is handed to DateTime.Parse as it is, so a part that is not a readable
			// date makes the set method throw after any earlier part has already been stored.
			parts = StringUtil.Split(text, ":");
			check = parts.Length == 2;
			if (!check)
			{
				throw new ProviderException("DateRange parsing error. The value [" + text + "] is not a valid date range.");
			}

			// A part that StringHelper.IsNullOrEmpty accepts is skipped, so that bound keeps
			// whatever value it had before the call. ParseRange never clears a bound.
			check = StringHelper.IsNullOrEmpty(parts[0]);
			if (!check)
			{
				this.SetFromDateText(parts[0]);
			}

			check = StringHelper.IsNullOrEmpty(parts[1]);
			if (!check)
			{
				this.SetToDateText(parts[1]);
			}
		}

		/// <summary>
		/// Joins the two text forms with a colon. With no bound set the result is just ":", and
		/// with only the start set it ends in the colon.
		/// </summary>
		public override string ToString()
		{
			string text = this.GetFromDateText() + ":" + this.GetToDateText();

			string result = text;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// Base for report filters that select list entries by one of four kinds of selection: plain
	/// ListID values, plain FullName values, one ListID with children, or one FullName with
	/// children. The kinds are filled through AddFromText or the setters, and WriteContent writes
	/// only one kind, picked by a fixed precedence.
	/// </summary>
	internal class ListFilter : XmlSection
	{
		private LineItemGroupList listIds = new LineItemGroupList();
		private LineItemGroupList fullNames = new LineItemGroupList();
		private string listIdWithChildren = null;
		private string fullNameWithChildren = null;
		/// <summary>
		/// Decides how AddFromText reads its text. It starts as FullName, so comma-separated names
		/// are expected until SetElementType is called.
		/// </summary>
		private ListElementType elementType = ListElementType.FullName;

		/// <summary>
		/// Only reachable from subclasses and this assembly, because each report filter passes its
		/// own section name.
		/// </summary>
		protected internal ListFilter(string name) : base(name)
		{
		}

		public LineItemGroupList GetListIds()
		{
			LineItemGroupList current = this.listIds;

			LineItemGroupList result = current;
			return result;
		}

		public LineItemGroupList GetFullNames()
		{
			LineItemGroupList current = this.fullNames;

			LineItemGroupList result = current;
			return result;
		}

		/// <summary>
		/// Replaces any earlier value. It does not clear the other kinds, so several kinds can be
		/// filled at once, and WriteContent's precedence then decides which one is written.
		/// </summary>
		public void SetFullNameWithChildren(string value)
		{
			this.fullNameWithChildren = value;
		}

		/// <summary>
		/// Replaces any earlier value. As with the full-name variant, it leaves the other kinds
		/// untouched.
		/// </summary>
		public void SetListIdWithChildren(string value)
		{
			this.listIdWithChildren = value;
		}

		/// <summary>
		/// Affects only later AddFromText calls. Entries added earlier under another type stay
		/// where they are.
		/// </summary>
		public void SetElementType(ListElementType type)
		{
			this.elementType = type;
		}

		public ListElementType GetElementType()
		{
			ListElementType current = this.elementType;

			ListElementType result = current;
			return result;
		}

		/// <summary>
		/// Routes the text by the current element type. The two plain kinds split on commas and
		/// append each piece, so repeated calls add up. The two with-children kinds store the whole
		/// text unsplit and replace the earlier value. For example, with type ListId the text "A,B"
		/// adds two entries, while with type ListIdWithChildren it stores the single value "A,B".
		/// </summary>
		public void AddFromText(string text)
		{
			string[] ids;
			int index;
			bool check;

			// Null or empty text changes nothing, so an absent setting can be passed straight
			// through.
			check = text == null || text == "";
			if (check)
			{
				return;
			}

			// Types are compared with ==, which works because ListElementType has only its four
			// static instances. If the element type is set to null, none of the branches match and
			// the text is dropped.
			check = this.GetElementType() == ListElementType.ListId;
			if (check)
			{
				// The pieces are added as they come from StringUtil.Split, and nothing is done
				// here to trim spaces around the commas.
				ids = StringUtil.Split(text, ",");
				for (index = 0; index < ids.Length; index++)
				{
					this.GetListIds().Add(ids[index]);
				}
			}
			else
			{
				check = this.GetElementType() == ListElementType.FullName;
				if (check)
				{
					string[] names = StringUtil.Split(text, ",");
					for (index = 0; index < names.Length; index++)
					{
						this.GetFullNames().Add(names[index]);
					}
				}
				else
				{
					check = this.GetElementType() == ListElementType.FullNameWithChildren;
					if (check)
					{
						this.SetFullNameWithChildren(text);
					}
					else
					{
						check = this.GetElementType() == ListElementType.ListIdWithChildren;
						if (check)
						{
							this.SetListIdWithChildren(text);
						}
					}
				}
			}
		}

		/// <summary>
		/// Precedence runs ListID entries first, then FullName entries, then ListIDWithChildren,
		/// then FullNameWithChildren, and only the first non-empty kind is written. For example, if
		/// two ids and one name were both added, only the two ListID elements are written and the
		/// name is silently left out.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			int index;
			bool check;

			check = this.listIds.GetCount() > 0;
			if (check)
			{
				// Every entry in the list becomes its own ListID element, written in the order it
				// was added.
				for (index = 0; index < this.listIds.GetCount(); index++)
				{
					(new XmlSection("ListID", (string)this.listIds.GetItem(index))).Write(writer);
				}
			}
			else
			{
				check = this.fullNames.GetCount() > 0;
				if (check)
				{
					for (index = 0; index < this.fullNames.GetCount(); index++)
					{
						(new XmlSection("FullName", (string)this.fullNames.GetItem(index))).Write(writer);
					}
				}
				else
				{
					// The with-children values are tested with StringHelper.IsNullOrEmpty, the
					// same check IsEnabled uses, so the two methods agree about what counts as
					// set.
					check = !StringHelper.IsNullOrEmpty(this.listIdWithChildren);
					if (check)
					{
						(new XmlSection("ListIDWithChildren", this.listIdWithChildren)).Write(writer);
					}
					else
					{
						check = !StringHelper.IsNullOrEmpty(this.fullNameWithChildren);
						if (check)
						{
							(new XmlSection("FullNameWithChildren", this.fullNameWithChildren)).Write(writer);
						}
					}
				}
			}
		}

		/// <summary>
		/// True when any of the four kinds holds something, which is exactly when WriteContent
		/// writes at least one element.
		/// </summary>
		public override bool IsEnabled()
		{
			bool enabled = (this.listIds.GetCount() > 0 || this.fullNames.GetCount() > 0 || !StringHelper.IsNullOrEmpty(this.listIdWithChildren) || !StringHelper.IsNullOrEmpty(this.fullNameWithChildren)) ? true : false;

			bool result = enabled;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A closed set of the four ways ListFilter can read AddFromText input. The private constructor
	/// limits instances to the static fields, so == comparisons in ListFilter are reliable.
	/// </summary>
	internal sealed class ListElementType
	{
		/// <summary>
		/// These values match the literal element names that ListFilter writes, but ListFilter
		/// writes its own string literals and does not read these values.
		/// </summary>
		public static readonly ListElementType ListId = new ListElementType("ListID");
		public static readonly ListElementType FullName = new ListElementType("FullName");
		public static readonly ListElementType ListIdWithChildren = new ListElementType("ListIDWithChildren");
		public static readonly ListElementType FullNameWithChildren = new ListElementType("FullNameWithChildren");

		private string value = "";
		/// <summary>
		/// Must stay below the four instances because static initializers run in textual order. The
		/// result is "LISTID, FULLNAME, LISTIDWITHCHILDREN, FULLNAMEWITHCHILDREN".
		/// </summary>
		private static readonly string validValues = ((((ListId.GetValue().ToUpper() + ", ") + FullName.GetValue().ToUpper()) + ", ") + ListIdWithChildren.GetValue().ToUpper() + ", ") + FullNameWithChildren.GetValue().ToUpper();

		private ListElementType(string value)
		{
			this.value = value;
		}

		public string GetValue()
		{
			string current = this.value;

			string result = current;
			return result;
		}

		/// <summary>
		/// Case-insensitive lookup with the same rules as DateMacroType.Parse. Null or unknown text
		/// throws ProviderException, and the input is not trimmed.
		/// </summary>
		public static ListElementType Parse(string text)
		{
			string lower;
			bool notMatched;

			bool isNull = text == null;
			if (isNull)
			{
				throw new ProviderException("ListElementType parsing error. The value cannot be null.");
			}

			lower = text.ToLower();
			notMatched = !ListId.GetValue().ToLower().Equals(lower);
			if (notMatched)
			{
				notMatched = !FullName.GetValue().ToLower().Equals(lower);
				if (notMatched)
				{
					notMatched = !ListIdWithChildren.GetValue().ToLower().Equals(lower);
					if (notMatched)
					{
						notMatched = !FullNameWithChildren.GetValue().ToLower().Equals(lower);
						if (notMatched)
						{
							throw new ProviderException("ListElementType parsing error. The value [" + text + "] is not recognized as a valid value.");
						}
						else
						{
							return FullNameWithChildren;
						}
					}
					else
					{
						return ListIdWithChildren;
					}
				}
				else
				{
					return FullName;
				}
			}
			else
			{
				return ListId;
			}
		}

		public static string GetValidValues()
		{
			string current = ListElementType.validValues;

			string result = current;
			return result;
		}

		/// <summary>
		/// Returns the exact value text, so string concatenation and formatting show "ListID"
		/// rather than the type name.
		/// </summary>
		public override string ToString()
		{
			string current = this.GetValue();

			string result = current;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A ListFilter named ReportAccountFilter that can also restrict by a kind of account. When an
	/// account type other than None is chosen, it is written instead of any list selection.
	/// </summary>
	internal sealed class ReportAccountFilter : ListFilter
	{
		/// <summary>
		/// None means no account type was chosen. The list selection from the base class is then
		/// what gets written.
		/// </summary>
		private AccountTypeFilterType accountType = AccountTypeFilterType.None;

		public ReportAccountFilter() : base("ReportAccountFilter")
		{
		}

		/// <summary>
		/// Pass None rather than null to clear the choice. With null, WriteContent calls Write on a
		/// null reference and throws.
		/// </summary>
		public void SetAccountType(AccountTypeFilterType accountType)
		{
			this.accountType = accountType;
		}

		/// <summary>
		/// Only one of the two forms is ever written, so list entries added through AddFromText are
		/// ignored while an account type is set.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			bool isNone = this.accountType == AccountTypeFilterType.None;
			if (!isNone)
			{
				this.accountType.Write(writer);
			}
			else
			{
				base.WriteContent(writer);
			}
		}

		/// <summary>
		/// Enabled by an account type alone, by list content alone, or by both.
		/// </summary>
		public override bool IsEnabled()
		{
			bool enabled = (this.accountType != AccountTypeFilterType.None || base.IsEnabled()) ? true : false;

			bool result = enabled;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A closed set of account kinds, each of which is itself an XmlSection. Every instance is
	/// built with the section name AccountTypeFilter and its own value, so ReportAccountFilter can
	/// write the chosen kind simply by calling its Write.
	/// </summary>
	internal sealed class AccountTypeFilterType : XmlSection
	{
		public static readonly AccountTypeFilterType AccountsPayable = new AccountTypeFilterType("AccountsPayable");
		public static readonly AccountTypeFilterType AccountsReceivable = new AccountTypeFilterType("AccountsReceivable");
		public static readonly AccountTypeFilterType AllowedFor1099 = new AccountTypeFilterType("AllowedFor1099");
		public static readonly AccountTypeFilterType APAndSalesTax = new AccountTypeFilterType("APAndSalesTax");
		public static readonly AccountTypeFilterType APOrCreditCard = new AccountTypeFilterType("APOrCreditCard");
		public static readonly AccountTypeFilterType ARAndAP = new AccountTypeFilterType("ARAndAP");
		public static readonly AccountTypeFilterType Asset = new AccountTypeFilterType("Asset");
		public static readonly AccountTypeFilterType BalanceSheet = new AccountTypeFilterType("BalanceSheet");
		public static readonly AccountTypeFilterType Bank = new AccountTypeFilterType("Bank");
		public static readonly AccountTypeFilterType BankAndARAndAPAndUF = new AccountTypeFilterType("BankAndARAndAPAndUF");
		public static readonly AccountTypeFilterType BankAndUF = new AccountTypeFilterType("BankAndUF");
		public static readonly AccountTypeFilterType CostOfSales = new AccountTypeFilterType("CostOfSales");
		public static readonly AccountTypeFilterType CreditCard = new AccountTypeFilterType("CreditCard");
		public static readonly AccountTypeFilterType CurrentAsset = new AccountTypeFilterType("CurrentAsset");
		public static readonly AccountTypeFilterType CurrentAssetAndExpense = new AccountTypeFilterType("CurrentAssetAndExpense");
		public static readonly AccountTypeFilterType CurrentLiability = new AccountTypeFilterType("CurrentLiability");
		public static readonly AccountTypeFilterType Equity = new AccountTypeFilterType("Equity");
		public static readonly AccountTypeFilterType EquityAndIncomeAndExpense = new AccountTypeFilterType("EquityAndIncomeAndExpense");
		public static readonly AccountTypeFilterType ExpenseAndOtherExpense = new AccountTypeFilterType("ExpenseAndOtherExpense");
		public static readonly AccountTypeFilterType FixedAsset = new AccountTypeFilterType("FixedAsset");
		public static readonly AccountTypeFilterType IncomeAndExpense = new AccountTypeFilterType("IncomeAndExpense");
		public static readonly AccountTypeFilterType IncomeAndOtherIncome = new AccountTypeFilterType("IncomeAndOtherIncome");
		public static readonly AccountTypeFilterType Liability = new AccountTypeFilterType("Liability");
		public static readonly AccountTypeFilterType LiabilityAndEquity = new AccountTypeFilterType("LiabilityAndEquity");
		public static readonly AccountTypeFilterType LongTermLiability = new AccountTypeFilterType("LongTermLiability");
		public static readonly AccountTypeFilterType NonPosting = new AccountTypeFilterType("NonPosting");
		public static readonly AccountTypeFilterType OrdinaryExpense = new AccountTypeFilterType("OrdinaryExpense");
		public static readonly AccountTypeFilterType OrdinaryIncome = new AccountTypeFilterType("OrdinaryIncome");
		/// <summary>
		/// The stored value ends in upper-case COGS while the field name does not. Parse compares
		/// lower-cased text, so either spelling is accepted, and GetValue returns the stored
		/// casing.
		/// </summary>
		public static readonly AccountTypeFilterType OrdinaryIncomeAndCogs = new AccountTypeFilterType("OrdinaryIncomeAndCOGS");
		public static readonly AccountTypeFilterType OrdinaryIncomeAndExpense = new AccountTypeFilterType("OrdinaryIncomeAndExpense");
		public static readonly AccountTypeFilterType OtherAsset = new AccountTypeFilterType("OtherAsset");
		public static readonly AccountTypeFilterType OtherCurrentAsset = new AccountTypeFilterType("OtherCurrentAsset");
		public static readonly AccountTypeFilterType OtherCurrentLiability = new AccountTypeFilterType("OtherCurrentLiability");
		public static readonly AccountTypeFilterType OtherExpense = new AccountTypeFilterType("OtherExpense");
		public static readonly AccountTypeFilterType OtherIncome = new AccountTypeFilterType("OtherIncome");
		public static readonly AccountTypeFilterType OtherIncomeOrExpense = new AccountTypeFilterType("OtherIncomeOrExpense");
		/// <summary>
		/// Declared last but listed first in validValues and checked first in Parse. Filters
		/// compare against it with ==, so it must remain a single shared instance.
		/// </summary>
		public static readonly AccountTypeFilterType None = new AccountTypeFilterType("None");

		/// <summary>
		/// Placed after all the instances it reads, so that textual initialization order gives it
		/// non-null fields. None is put at the front of the list by hand.
		/// </summary>
		private static readonly string validValues = None.GetValue().ToUpper() + ", " + AccountsPayable.GetValue().ToUpper() + ", " + AccountsReceivable.GetValue().ToUpper() + ", " + AllowedFor1099.GetValue().ToUpper() + ", " + APAndSalesTax.GetValue().ToUpper() + ", " + APOrCreditCard.GetValue().ToUpper() + ", " + ARAndAP.GetValue().ToUpper() + ", " + Asset.GetValue().ToUpper() + ", " + BalanceSheet.GetValue().ToUpper() + ", " + Bank.GetValue().ToUpper() + ", " + BankAndARAndAPAndUF.GetValue().ToUpper() + ", " + BankAndUF.GetValue().ToUpper() + ", " + CostOfSales.GetValue().ToUpper() + ", " + CreditCard.GetValue().ToUpper() + ", " + CurrentAsset.GetValue().ToUpper() + ", " + CurrentAssetAndExpense.GetValue().ToUpper() + ", " + CurrentLiability.GetValue().ToUpper() + ", " + Equity.GetValue().ToUpper() + ", " + EquityAndIncomeAndExpense.GetValue().ToUpper() + ", " + ExpenseAndOtherExpense.GetValue().ToUpper() + ", " + FixedAsset.GetValue().ToUpper() + ", " + IncomeAndExpense.GetValue().ToUpper() + ", " + IncomeAndOtherIncome.GetValue().ToUpper() + ", " + Liability.GetValue().ToUpper() + ", " + LiabilityAndEquity.GetValue().ToUpper() + ", " + LongTermLiability.GetValue().ToUpper() + ", " + NonPosting.GetValue().ToUpper() + ", " + OrdinaryExpense.GetValue().ToUpper() + ", " + OrdinaryIncome.GetValue().ToUpper() + ", " + OrdinaryIncomeAndCogs.GetValue().ToUpper() + ", " + OrdinaryIncomeAndExpense.GetValue().ToUpper() + ", " + OtherAsset.GetValue().ToUpper() + ", " + OtherCurrentAsset.GetValue().ToUpper() + ", " + OtherCurrentLiability.GetValue().ToUpper() + ", " + OtherExpense.GetValue().ToUpper() + ", " + OtherIncome.GetValue().ToUpper() + ", " + OtherIncomeOrExpense.GetValue().ToUpper();

		private string value = "";

		/// <summary>
		/// Passes the value twice, once as the section content and once into the local field that
		/// GetValue returns.
		/// </summary>
		private AccountTypeFilterType(string value) : base("AccountTypeFilter", value)
		{
			this.value = value;
		}

		public string GetValue()
		{
			string current = this.value;

			string result = current;
			return result;
		}

		/// <summary>
		/// Case-insensitive lookup that checks None first and then follows declaration order,
		/// returning the shared instance. Null or unknown text throws ProviderException, and the
		/// input is not trimmed.
		/// </summary>
		public static AccountTypeFilterType Parse(string text)
		{
			string lower;
			bool notMatched;

			bool isNull = text == null;
			if (isNull)
			{
				throw new ProviderException("AccountTypeFilterType parsing error. The value cannot be null.");
			}

			lower = text.ToLower();
			notMatched = !None.GetValue().ToLower().Equals(lower);
			if (notMatched)
			{
				notMatched = !AccountsPayable.GetValue().ToLower().Equals(lower);
				if (notMatched)
				{
					notMatched = !AccountsReceivable.GetValue().ToLower().Equals(lower);
					if (notMatched)
					{
						notMatched = !AllowedFor1099.GetValue().ToLower().Equals(lower);
						if (notMatched)
						{
							notMatched = !APAndSalesTax.GetValue().ToLower().Equals(lower);
							if (notMatched)
							{
								notMatched = !APOrCreditCard.GetValue().ToLower().Equals(lower);
								if (notMatched)
								{
									notMatched = !ARAndAP.GetValue().ToLower().Equals(lower);
									if (notMatched)
									{
										notMatched = !Asset.GetValue().ToLower().Equals(lower);
										if (notMatched)
										{
											notMatched = !BalanceSheet.GetValue().ToLower().Equals(lower);
											if (notMatched)
											{
												notMatched = !Bank.GetValue().ToLower().Equals(lower);
												if (notMatched)
												{
													notMatched = !BankAndARAndAPAndUF.GetValue().ToLower().Equals(lower);
													if (notMatched)
													{
														notMatched = !BankAndUF.GetValue().ToLower().Equals(lower);
														if (notMatched)
														{
															notMatched = !CostOfSales.GetValue().ToLower().Equals(lower);
															if (notMatched)
															{
																notMatched = !CreditCard.GetValue().ToLower().Equals(lower);
																if (notMatched)
																{
																	notMatched = !CurrentAsset.GetValue().ToLower().Equals(lower);
																	if (notMatched)
																	{
																		notMatched = !CurrentAssetAndExpense.GetValue().ToLower().Equals(lower);
																		if (notMatched)
																		{
																			notMatched = !CurrentLiability.GetValue().ToLower().Equals(lower);
																			if (notMatched)
																			{
																				notMatched = !Equity.GetValue().ToLower().Equals(lower);
																				if (notMatched)
																				{
																					notMatched = !EquityAndIncomeAndExpense.GetValue().ToLower().Equals(lower);
																					if (notMatched)
																					{
																						notMatched = !ExpenseAndOtherExpense.GetValue().ToLower().Equals(lower);
																						if (notMatched)
																						{
																							notMatched = !FixedAsset.GetValue().ToLower().Equals(lower);
																							if (notMatched)
																							{
																								notMatched = !IncomeAndExpense.GetValue().ToLower().Equals(lower);
																								if (notMatched)
																								{
																									notMatched = !IncomeAndOtherIncome.GetValue().ToLower().Equals(lower);
																									if (notMatched)
																									{
																										notMatched = !Liability.GetValue().ToLower().Equals(lower);
																										if (notMatched)
																										{
																											notMatched = !LiabilityAndEquity.GetValue().ToLower().Equals(lower);
																											if (notMatched)
																											{
																												notMatched = !LongTermLiability.GetValue().ToLower().Equals(lower);
																												if (notMatched)
																												{
																													notMatched = !NonPosting.GetValue().ToLower().Equals(lower);
																													if (notMatched)
																													{
																														notMatched = !OrdinaryExpense.GetValue().ToLower().Equals(lower);
																														if (notMatched)
																														{
																															notMatched = !OrdinaryIncome.GetValue().ToLower().Equals(lower);
																															if (notMatched)
																															{
																																notMatched = !OrdinaryIncomeAndCogs.GetValue().ToLower().Equals(lower);
																																if (notMatched)
																																{
																																	notMatched = !OrdinaryIncomeAndExpense.GetValue().ToLower().Equals(lower);
																																	if (notMatched)
																																	{
																																		notMatched = !OtherAsset.GetValue().ToLower().Equals(lower);
																																		if (notMatched)
																																		{
																																			notMatched = !OtherCurrentAsset.GetValue().ToLower().Equals(lower);
																																			if (notMatched)
																																			{
																																				notMatched = !OtherCurrentLiability.GetValue().ToLower().Equals(lower);
																																				if (notMatched)
																																				{
																																					notMatched = !OtherExpense.GetValue().ToLower().Equals(lower);
																																					if (notMatched)
																																					{
																																						notMatched = !OtherIncome.GetValue().ToLower().Equals(lower);
																																						if (notMatched)
																																						{
																																							notMatched = !OtherIncomeOrExpense.GetValue().ToLower().Equals(lower);
																																							if (notMatched)
																																							{
																																								// Reached only after all the names fail to match.
																																								// The message includes the raw input.
																																								throw new ProviderException("AccountTypeFilterType parsing error. The value [" + text + "] is not recognized as a valid value.");
																																							}
																																							else
																																							{
																																								return OtherIncomeOrExpense;
																																							}
																																						}
																																						else
																																						{
																																							return OtherIncome;
																																						}
																																					}
																																					else
																																					{
																																						return OtherExpense;
																																					}
																																				}
																																				else
																																				{
																																					return OtherCurrentLiability;
																																				}
																																			}
																																			else
																																			{
																																				return OtherCurrentAsset;
																																			}
																																		}
																																		else
																																		{
																																			return OtherAsset;
																																		}
																																	}
																																	else
																																	{
																																		return OrdinaryIncomeAndExpense;
																																	}
																																}
																																else
																																{
																																	return OrdinaryIncomeAndCogs;
																																}
																															}
																															else
																															{
																																return OrdinaryIncome;
																															}
																														}
																														else
																														{
																															return OrdinaryExpense;
																														}
																													}
																													else
																													{
																														return NonPosting;
																													}
																												}
																												else
																												{
																													return LongTermLiability;
																												}
																											}
																											else
																											{
																												return LiabilityAndEquity;
																											}
																										}
																										else
																										{
																											return Liability;
																										}
																									}
																									else
																									{
																										return IncomeAndOtherIncome;
																									}
																								}
																								else
																								{
																									return IncomeAndExpense;
																								}
																							}
																							else
																							{
																								return FixedAsset;
																							}
																						}
																						else
																						{
																							return ExpenseAndOtherExpense;
																						}
																					}
																					else
																					{
																						return EquityAndIncomeAndExpense;
																					}
																				}
																				else
																				{
																					return Equity;
																				}
																			}
																			else
																			{
																				return CurrentLiability;
																			}
																		}
																		else
																		{
																			return CurrentAssetAndExpense;
																		}
																	}
																	else
																	{
																		return CurrentAsset;
																	}
																}
																else
																{
																	return CreditCard;
																}
															}
															else
															{
																return CostOfSales;
															}
														}
														else
														{
															return BankAndUF;
														}
													}
													else
													{
														return BankAndARAndAPAndUF;
													}
												}
												else
												{
													return Bank;
												}
											}
											else
											{
												return BalanceSheet;
											}
										}
										else
										{
											return Asset;
										}
									}
									else
									{
										return ARAndAP;
									}
								}
								else
								{
									return APOrCreditCard;
								}
							}
							else
							{
								return APAndSalesTax;
							}
						}
						else
						{
							return AllowedFor1099;
						}
					}
					else
					{
						return AccountsReceivable;
					}
				}
				else
				{
					return AccountsPayable;
				}
			}
			else
			{
				return None;
			}
		}

		/// <summary>
		/// Returns the precomputed upper-cased list, suited for error messages next to the Parse
		/// failure.
		/// </summary>
		public static string GetValidValues()
		{
			string current = AccountTypeFilterType.validValues;

			string result = current;
			return result;
		}

		/// <summary>
		/// Returns the value text, such as "OrdinaryIncomeAndCOGS", rather than the type name.
		/// </summary>
		public override string ToString()
		{
			string current = this.GetValue();

			string result = current;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A ListFilter named ReportEntityFilter that can also restrict by entity kind. A kind other
	/// than None takes the place of any list selection when written.
	/// </summary>
	internal sealed class ReportEntityFilter : ListFilter
	{
		private EntityTypeFilterType entityType = EntityTypeFilterType.None;

		public ReportEntityFilter() : base("ReportEntityFilter")
		{
		}

		/// <summary>
		/// Pass None rather than null to clear. A null choice makes WriteContent throw when it
		/// calls Write.
		/// </summary>
		public void SetEntityType(EntityTypeFilterType entityType)
		{
			this.entityType = entityType;
		}

		/// <summary>
		/// Writes either the entity type section or the list selection, never both.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			bool isNone = this.entityType == EntityTypeFilterType.None;
			if (!isNone)
			{
				this.entityType.Write(writer);
			}
			else
			{
				base.WriteContent(writer);
			}
		}

		/// <summary>
		/// Enabled by a non-None entity type or by any list content from the base class.
		/// </summary>
		public override bool IsEnabled()
		{
			bool enabled = (this.entityType != EntityTypeFilterType.None || base.IsEnabled()) ? true : false;

			bool result = enabled;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A closed set of entity kinds. Each instance is an XmlSection named EntityTypeFilter whose
	/// content is its value, ready to be written by ReportEntityFilter.
	/// </summary>
	internal sealed class EntityTypeFilterType : XmlSection
	{
		public static readonly EntityTypeFilterType Customer = new EntityTypeFilterType("Customer");
		public static readonly EntityTypeFilterType Employee = new EntityTypeFilterType("Employee");
		public static readonly EntityTypeFilterType OtherName = new EntityTypeFilterType("OtherName");
		public static readonly EntityTypeFilterType Vendor = new EntityTypeFilterType("Vendor");
		public static readonly EntityTypeFilterType None = new EntityTypeFilterType("None");

		/// <summary>
		/// Must follow the five instances in the source. None is listed first here, although Parse
		/// checks it last.
		/// </summary>
		private static readonly string validValues = None.GetValue().ToUpper() + ", " + Customer.GetValue().ToUpper() + ", " + Employee.GetValue().ToUpper() + ", " + OtherName.GetValue().ToUpper() + ", " + Vendor.GetValue().ToUpper();
		private string value = "";

		/// <summary>
		/// Passes the value to the base section as content and also keeps it for GetValue.
		/// </summary>
		private EntityTypeFilterType(string value) : base("EntityTypeFilter", value)
		{
			this.value = value;
		}

		public string GetValue()
		{
			string current = this.value;

			string result = current;
			return result;
		}

		/// <summary>
		/// Case-insensitive lookup that tries Customer, Employee, OtherName and Vendor before None.
		/// Null or unknown text throws ProviderException.
		/// </summary>
		public static EntityTypeFilterType Parse(string text)
		{
			string lower;
			bool notMatched;

			bool isNull = text == null;
			if (isNull)
			{
				throw new ProviderException("EntityTypeFilterType parsing error. The value cannot be null.");
			}

			lower = text.ToLower();
			notMatched = !Customer.GetValue().ToLower().Equals(lower);
			if (notMatched)
			{
				notMatched = !Employee.GetValue().ToLower().Equals(lower);
				if (notMatched)
				{
					notMatched = !OtherName.GetValue().ToLower().Equals(lower);
					if (notMatched)
					{
						notMatched = !Vendor.GetValue().ToLower().Equals(lower);
						if (notMatched)
						{
							notMatched = !None.GetValue().ToLower().Equals(lower);
							if (notMatched)
							{
								throw new ProviderException("EntityTypeFilterType parsing error. The value [" + text + "] is not recognized as a valid value.");
							}
							else
							{
								return None;
							}
						}
						else
						{
							return Vendor;
						}
					}
					else
					{
						return OtherName;
					}
				}
				else
				{
					return Employee;
				}
			}
			else
			{
				return Customer;
			}
		}

		public static string GetValidValues()
		{
			string current = EntityTypeFilterType.validValues;

			string result = current;
			return result;
		}

		/// <summary>
		/// Returns the value text, so formatted output shows names such as "Vendor".
		/// </summary>
		public override string ToString()
		{
			string current = this.GetValue();

			string result = current;
			return result;
		}
	}
}


namespace QbXml.Transactions
{
	/// <summary>
	/// A ListFilter named ReportItemFilter that can also restrict by item type. It follows the same
	/// either-or rule as the account and entity filters, with ItemTypeFilterValue.None meaning no
	/// item type was chosen.
	/// </summary>
	internal sealed class ReportItemFilter : ListFilter
	{
		private ItemTypeFilterValue itemType = ItemTypeFilterValue.None;

		/// <summary>
		/// Internal rather than public, unlike the account and entity filters, so it can only be
		/// created inside this assembly.
		/// </summary>
		internal ReportItemFilter() : base("ReportItemFilter")
		{
		}

		/// <summary>
		/// Pass ItemTypeFilterValue.None to clear the choice. A null value would make WriteContent
		/// call Write on null.
		/// </summary>
		public void SetItemType(ItemTypeFilterValue itemType)
		{
			this.itemType = itemType;
		}

		/// <summary>
		/// A non-None item type is written through its own Write in place of the list selection.
		/// Otherwise the base class writes the list entries.
		/// </summary>
		protected override void WriteContent(InfoBuilder writer)
		{
			bool isNone = this.itemType == ItemTypeFilterValue.None;
			if (!isNone)
			{
				this.itemType.Write(writer);
			}
			else
			{
				base.WriteContent(writer);
			}
		}

		/// <summary>
		/// True when an item type other than None is set or when the base list holds any selection.
		/// </summary>
		public override bool IsEnabled()
		{
			bool enabled = (this.itemType != ItemTypeFilterValue.None || base.IsEnabled()) ? true : false;

			bool result = enabled;
			return result;
		}
	}
}

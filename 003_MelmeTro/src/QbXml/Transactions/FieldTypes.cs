/*
 * Field types that hold one value each for a transaction request and convert between the value and
 * XML text. The integer, enumerated, duration, tri-state and plain boolean, numeric-text and
 * list-reference fields each parse text through SetValue(string), render through ToXmlValue and
 * ToXml, and report through HoldsValue whether they should be written. CreditCardTransaction
 * groups nineteen text fields and splits them into an input block and a result block. The three
 * list fields differ only in the line type they add. NameComposite spreads one name string over
 * five text fields and adjusts their presence levels.
 */
using System;

namespace QbXml.Transactions
{
	/// <summary>
	/// Integer field that counts as set only when its value differs from the value given at
	/// construction.
	/// </summary>
	internal class IntField : DataField
	{
		/// <summary>
		/// Current value; changed by both SetValue overloads and by AssignValue.
		/// </summary>
		protected internal int Value;

		/// <summary>
		/// Copy of the constructor value; HoldsValue compares Value against it.
		/// </summary>
		protected internal int DefaultValue4;

		internal IntField()
		{
		}

		internal IntField(object owner, int value, string name, string tag, int level, int mode, int flags) : base(owner, name, tag, level, mode, flags)
		{
			this.Value = value;
			this.DefaultValue4 = value;
		}

		/// <summary>
		/// Changes only the value. AssignValue also marks the field included.
		/// </summary>
		internal void SetValue(int value)
		{
			this.Value = value;
		}

		internal virtual void AssignValue(int value)
		{
			this.SetIncluded(true);
			this.SetValue(value);
		}

		/// <summary>
		/// Empty text leaves the value unchanged. The empty check runs before trimming, so
		/// whitespace-only text reaches int.Parse as an empty string and raises status 105.
		/// </summary>
		internal override void SetValue(string text)
		{
			int parsed;
			if (text.Equals(""))
			{
				return;
			}
			try
			{
				parsed = int.Parse(text.Trim());
			}
			catch (System.FormatException)
			{
				parsed = 0;
				throw new QbStatusException(105, "Failure to parse integer " + text);
			}
			this.Value = parsed;
		}

		internal override string ToXmlValue()
		{
			// string.Concat with one int gives its decimal text, for example 42 becomes "42".
			string xml = string.Concat(this.Value);
			return xml;
		}

		/// <summary>
		/// Returns the raw integer value.
		/// </summary>
		internal int OwnerLacksValue()
		{
			int result = this.Value;
			return result;
		}

		/// <summary>
		/// HoldsValue is true when the value differs from the one given at construction, and callers
		/// emit the field only then.
		/// </summary>
		internal override bool HoldsValue()
		{
			bool result = this.Value != this.DefaultValue4;
			return result;
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.Value + "</" + this.GetTag() + ">";
			return xml;
		}
	}
	/// <summary>
	/// Integer field whose value is an index into a table of choice strings; index 0 is the empty
	/// choice.
	/// </summary>
	internal sealed class EnumField : IntField
	{
		/// <summary>
		/// Holds maxIndex + 1 entries. Entries other than 0 stay null until SetChoice fills them.
		/// </summary>
		internal string[] Choices;

		internal int MaxIndex;

		internal EnumField(object owner, int value, string name, string tag, int level, int mode, int flags, int maxIndex) : base(owner, value, name, tag, level, mode, flags)
		{
			this.Choices = new string[maxIndex + 1];
			this.Choices[0] = "";
			this.MaxIndex = maxIndex;
		}

		/// <summary>
		/// Index is not range-checked here; an index above MaxIndex overruns the array.
		/// </summary>
		internal void SetChoice(string choice, int index)
		{
			this.Choices[index] = choice;
		}

		/// <summary>
		/// Writes the choice text for the index, not the number. An index outside 0..MaxIndex
		/// yields the error text instead of throwing.
		/// </summary>
		internal override string ToXmlValue()
		{
			string result;
			if (this.Value < 0 || this.Value > this.MaxIndex)
			{
				result = "Internal error! Malformed enumerated field!";
				return result;
			}
			result = this.Choices[this.Value];
			return result;
		}

		/// <summary>
		/// Rejects an index outside 0..MaxIndex with status 104 before the field is marked
		/// included, so a rejected value changes nothing.
		/// </summary>
		internal override void AssignValue(int value)
		{
			if (value < 0 || value > this.MaxIndex)
			{
				throw new QbStatusException(104, "Illegal value " + value + " for enumerated field " + this.GetTag());
			}
			this.SetIncluded(true);
			this.SetValue(value);
		}

		/// <summary>
		/// Resolves text in three steps: an exact match against the choice strings, then a decimal
		/// index, then a range check. With MaxIndex 3, text "2" that matches no choice parses to
		/// index 2 and passes; "7" parses to 7 and fails the check with status 104.
		/// </summary>
		internal override void SetValue(string text)
		{
			bool found;
			int index;
			if (text.Equals(""))
			{
				return;
			}
			found = false;
			// The loop compares against every slot up to MaxIndex, so all of those slots must be
			// filled by SetChoice first.
			for (index = 0; index < this.MaxIndex + 1; index++)
			{
				if (this.Choices[index].Equals(text))
				{
					found = true;
					this.Value = index;
					break;
				}
			}
			if (!found)
			{
				try
				{
					this.Value = int.Parse(text.Trim());
				}
				catch (System.FormatException)
				{
					this.Value = 0;
					throw new QbStatusException(104, "Unrecognized value " + text + " in enumerated field " + this.GetTag());
				}
			}
			if (this.Value < 0 || this.Value > this.MaxIndex)
			{
				throw new QbStatusException(104, "Illegal value " + text + " for enumerated field " + this.GetTag());
			}
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.ToXmlValue() + "</" + this.GetTag() + ">";
			return xml;
		}
	}
	/// <summary>
	/// Duration field stored as whole minutes, with sign. It reads ISO-style "PTnHnM" text, plain
	/// minute counts, "h:mm" and decimal hours, and always writes "PTnHnM".
	/// </summary>
	internal sealed class DurationField : IntField
	{
		/// <summary>
		/// True only after a value is parsed from duration text. HoldsValue reports this flag, so a
		/// plain integer value is never written.
		/// </summary>
		internal bool UsesDurationFormat = false;

		internal DurationField()
		{
		}

		internal DurationField(object owner, int value, string name, string tag, int level, int mode, int flags) : base(owner, value, name, tag, level, mode, flags)
		{
			this.UsesDurationFormat = false;
		}

		/// <summary>
		/// A plain integer is taken as minutes and leaves the flag unchanged. Other text is read as
		/// "PTnHnM". Example "PT1H30M": H at 3, M at 6, T at 1; hours come from the slice 2..3
		/// ("1") and minutes from 4..6 ("30"), giving 90. With a leading '-', as in "-PT2H5M", the
		/// result is -125.
		/// </summary>
		internal override void SetValue(string text)
		{
			bool isNumber;
			int hours;
			int minutes;
			int sign;
			int hourPos;
			int minutePos;
			int timePos;
			if (text.Equals(""))
			{
				this.UsesDurationFormat = false;
				this.Value = 0;
				return;
			}
			isNumber = true;
			try
			{
				this.Value = int.Parse(text);
			}
			catch (System.Exception)
			{
				isNumber = false;
			}
			if (!isNumber)
			{
				try
				{
					text = text.Trim();
					hours = 0;
					minutes = 0;
					// The sign is applied once to the total, so "-PT1H30M" gives -90.
					sign = text[0] == '-' ? -1 : 1;
					hourPos = text.IndexOf("H");
					minutePos = text.IndexOf("M");
					timePos = text.IndexOf("T");
					// When there is no T, position 1 is used, so the digits are taken from index 2
					// onward.
					if (timePos == -1)
					{
						timePos = 1;
					}
					if (hourPos != -1)
					{
						hours = int.Parse(HttpText.Slice(text, timePos + 1, hourPos));
						if (minutePos != -1)
						{
							minutes = int.Parse(HttpText.Slice(text, hourPos + 1, minutePos));
						}
					}
					else
					{
						// Without an H, minutes run from after the T to the M. When there is no M,
						// minutePos is -1 and the slice is left to HttpText.Slice; any exception
						// ends up as status 110.
						minutes = int.Parse(HttpText.Slice(text, timePos + 1, minutePos));
					}
					this.Value = (60 * hours + minutes) * sign;
				}
				catch (System.Exception)
				{
					this.Value = 0;
					throw new QbStatusException(110, "Invalid time interval representation " + text + ".");
				}
				this.UsesDurationFormat = true;
			}
		}

		/// <summary>
		/// Splits the magnitude into hours and minutes. For -125, -125/60 is -2, so hours is 2 and
		/// minutes is 125-120 = 5, giving "-PT2H5M".
		/// </summary>
		internal override string ToXmlValue()
		{
			int hours = System.Math.Abs(this.Value / 60);
			int minutes = System.Math.Abs(this.Value) - 60 * hours;
			string xml = (this.Value < 0 ? "-" : "") + "PT" + hours + "H" + minutes + "M";
			return xml;
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.ToXmlValue() + "</" + this.GetTag() + ">";
			return xml;
		}

		/// <summary>
		/// Returns "h:mm" only when the value came from duration text; otherwise it returns "". For
		/// 65 it returns "1:05", and for -45 it returns "-0:45".
		/// </summary>
		internal string OwnerLacksValue()
		{
			if (!this.UsesDurationFormat)
			{
				return "";
			}
			int hours = System.Math.Abs(this.Value / 60);
			int minutes = System.Math.Abs(this.Value) - 60 * hours;
			return (this.Value < 0 ? "-" : "") + hours + ":" + (minutes < 10 ? "0" : "") + minutes;
		}

		/// <summary>
		/// Accepts "h:mm" text, with an optional leading '-', and passes text containing a '.' to
		/// ParseClockText. Examples: "1:30" gives 90, "2:" gives 120 because missing minutes count
		/// as 0, and "-0:45" gives -45.
		/// </summary>
		internal void SetXmlTag(string text)
		{
			text = text.Trim();
			int hours = 0;
			int minutes = 0;
			int sign = 1;
			// Empty text clears the value and marks the field as not set.
			if (text.Length == 0)
			{
				this.Value = 0;
				this.UsesDurationFormat = false;
				return;
			}
			// A bare "0" still counts as set, so a zero duration is written as "PT0H0M".
			if (text.Equals("0"))
			{
				this.Value = 0;
				this.UsesDurationFormat = true;
				return;
			}
			if (text.IndexOf('.') != -1)
			{
				this.ParseClockText(text);
				return;
			}
			if (text[0] == '-')
			{
				sign = -1;
				text = HttpText.Slice(text, 1);
			}
			int colon = text.IndexOf(':');
			if (colon == -1)
			{
				// Text with no colon and no dot is rejected, so "90" must be written "1:30" or
				// "1.5".
				throw new QbStatusException(110, "This property must be in the format hours:minutes. The colon is required.");
			}
			hours = int.Parse(HttpText.Slice(text, 0, colon));
			if (colon + 1 < text.Length)
			{
				minutes = int.Parse(HttpText.Slice(text, colon + 1));
			}
			else
			{
				minutes = 0;
			}
			this.Value = (60 * hours + minutes) * sign;
			this.UsesDurationFormat = true;
		}

		/// <summary>
		/// Converts decimal hours to minutes, rounding the fraction half up. "1.5" gives 1 hour and
		/// 0.5 hours, which is 30 minutes, so 90. "0.333" gives 0.333 × 60 = 19.98, which rounds to
		/// 20.
		/// </summary>
		internal void ParseClockText(string text)
		{
			int hours = 0;
			double minutes = 0.0;
			int sign = 1;
			text = text.Trim();
			if (text[0] == '-')
			{
				sign = -1;
				text = HttpText.Slice(text, 1);
			}
			int dot = text.IndexOf('.');
			if (dot == -1)
			{
				hours = int.Parse(text);
			}
			else
			{
				hours = int.Parse(HttpText.Slice(text, 0, dot));
				string fraction = HttpText.Slice(text, dot + 1);
				// Divides by 10 to the number of fraction digits, so "25" becomes 0.25 and "5"
				// becomes 0.5.
				minutes = int.Parse(fraction) / System.Math.Pow(10.0, fraction.Length);
			}
			while (minutes >= 1.0)
			{
				minutes /= 10.0;
			}
			// Converts the hour fraction to minutes. Rounding then adds 1 before truncation when
			// the remainder is 0.5 or more.
			minutes *= 60.0;
			double remainder = minutes - (int)minutes;
			if (remainder >= 0.5)
			{
				minutes += 1.0;
			}
			this.Value = (hours * 60 + (int)minutes) * sign;
			this.UsesDurationFormat = true;
		}

		/// <summary>
		/// HoldsValue returns true when the value was set from duration text; the field is written
		/// only in that case.
		/// </summary>
		internal override bool HoldsValue()
		{
			bool result = this.UsesDurationFormat;
			return result;
		}
	}
	/// <summary>
	/// Tri-state boolean: state 0 means unset, 1 means true and 2 means false. Only states 1 and 2
	/// count as held.
	/// </summary>
	internal sealed class BoolField : DataField
	{
		/// <summary>
		/// Stays in 0..2 because SetValue(int) range-checks and the text parser stores only 0, 1 or
		/// 2.
		/// </summary>
		private int state = 0;
		private int defaultState = 0;

		internal BoolField()
		{
		}

		internal BoolField(object owner, int value, string name, string tag, int level, int mode, int flags) : base(owner, name, tag, level, mode, flags)
		{
			this.state = value;
			this.defaultState = value;
		}

		/// <summary>
		/// Marks the field included before the range check, so a rejected value still leaves the
		/// field included.
		/// </summary>
		internal void SetValue(int value)
		{
			this.SetIncluded(true);
			if (value < 0 || value >= 3)
			{
				throw new QbStatusException(104, "Illegal value " + value + " for enumerated field " + this.GetTag());
			}
			this.state = value;
		}

		/// <summary>
		/// Null or empty text resets the field to unset. Only the first character is checked, so
		/// any text starting with 't', 'T' or '1' counts as true and any starting with 'f', 'F' or
		/// '0' counts as false.
		/// </summary>
		internal override void SetValue(string text)
		{
			if (text == null || text.Length == 0)
			{
				this.state = 0;
				return;
			}
			switch (text[0])
			{
				case '0':
				case 'f':
				case 'F':
					this.state = 2;
					break;
				case 't':
				case 'T':
				case '1':
					this.state = 1;
					break;
				default:
					throw new QbStatusException(107, "Failure to parse " + text + " as boolean (must be 'true' or 'false')");
			}
		}

		/// <summary>
		/// Unset yields an empty string, so ToXml would write an empty element for it.
		/// </summary>
		internal override string ToXmlValue()
		{
			string result;
			switch (this.state)
			{
				case 1:
					result = "true";
					break;
				case 2:
					result = "false";
					break;
				default:
					result = "";
					break;
			}
			return result;
		}

		internal int OwnerLacksValue()
		{
			int result = this.state;
			return result;
		}

		internal override bool HoldsValue()
		{
			bool result = this.state > 0;
			return result;
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.ToXmlValue() + "</" + this.GetTag() + ">";
			return xml;
		}
	}
	/// <summary>
	/// Numeric field kept as the text it was given. The text is validated as a float but stored
	/// unchanged, so formatting such as "1.50" is kept.
	/// </summary>
	internal sealed class NumericTextField : DataField
	{
		protected internal string Value;

		protected internal string DefaultValue3;

		internal NumericTextField()
		{
		}

		internal NumericTextField(object owner, string value, string name, string tag, int level, int mode, int flags) : base(owner, name, tag, level, mode, flags)
		{
			this.Value = value;
			this.DefaultValue3 = value;
		}

		/// <summary>
		/// Marks the field included and then applies the same parsing as SetValue.
		/// </summary>
		internal void SetXmlTag(string text)
		{
			this.SetIncluded(true);
			this.SetTextValue(text);
		}

		/// <summary>
		/// Null or empty text clears the value to "". Text that float.Parse rejects raises status
		/// 108 and leaves the previous value in place.
		/// </summary>
		internal override void SetValue(string text)
		{
			float? parsed;
			if (text == null || text.Equals(""))
			{
				this.Value = "";
				return;
			}
			try
			{
				parsed = float.Parse(text);
			}
			catch (System.FormatException)
			{
				throw new QbStatusException(108, "Internal Error: Failure to parse float " + text);
			}
			this.Value = text;
		}

		internal void SetTextValue(string text)
		{
			SetValue(text);
		}

		internal string OwnerLacksValue()
		{
			string result = this.Value;
			return result;
		}

		/// <summary>
		/// Returns the value given at construction, not the current one.
		/// </summary>
		internal string GetOrdinal()
		{
			string result = this.DefaultValue3;
			return result;
		}

		internal override string ToXmlValue()
		{
			string result = this.Value;
			return result;
		}

		internal override bool HoldsValue()
		{
			// Set means the text differs from the constructor text. A value that is numerically
			// equal but spelled differently, such as "1.0" against "1", still counts as set.
			bool result = !this.Value.Equals(this.DefaultValue3);
			return result;
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.Value + "</" + this.GetTag() + ">";
			return xml;
		}
	}
	/// <summary>
	/// Two-state boolean that counts as set only after an assignment, whatever the value.
	/// </summary>
	internal sealed class BooleanField : DataField
	{
		/// <summary>
		/// Current value.
		/// </summary>
		private bool value;

		/// <summary>
		/// Constructor value; never read after construction.
		/// </summary>
		private bool defaultValue;

		/// <summary>
		/// Set by both SetValue overloads; HoldsValue reports it, so a default false is written
		/// only after an assignment.
		/// </summary>
		private bool assigned;

		internal BooleanField(object owner, bool value, string name, string tag, int level, int mode, int flags) : base(owner, name, tag, level, mode, flags)
		{
			this.value = value;
			this.defaultValue = value;
		}

		internal void SetValue(bool value)
		{
			this.value = value;
			this.assigned = true;
		}

		internal void AssignValue(bool value)
		{
			this.SetIncluded(true);
			this.SetValue(value);
		}

		/// <summary>
		/// Accepts exactly "true", "True", "1", "false", "False" and "0". Empty text is ignored and
		/// leaves the field unassigned; any other text raises status 107.
		/// </summary>
		internal override void SetValue(string text)
		{
			if (text.Equals(""))
			{
				return;
			}
			if (text.Equals("true"))
			{
				this.value = true;
			}
			else if (text.Equals("True"))
			{
				this.value = true;
			}
			else if (text.Equals("false"))
			{
				this.value = false;
			}
			else if (text.Equals("False"))
			{
				this.value = false;
			}
			else if (text.Equals("1"))
			{
				this.value = true;
			}
			else
			{
				if (!text.Equals("0"))
				{
					throw new QbStatusException(107, "Failure to parse " + text + " as boolean (must be 'true' or 'false')");
				}
				this.value = false;
			}
			this.assigned = true;
		}

		/// <summary>
		/// Writes "1" or "0", not "true" or "false".
		/// </summary>
		internal override string ToXmlValue()
		{
			string result;
			if (this.value)
			{
				result = "1";
				return result;
			}
			result = "0";
			return result;
		}

		internal bool OwnerLacksValue()
		{
			bool result = this.value;
			return result;
		}

		internal override bool HoldsValue()
		{
			bool result = this.assigned;
			return result;
		}

		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">" + this.ToXmlValue() + "</" + this.GetTag() + ">";
			return xml;
		}
	}
	/// <summary>
	/// Reference to a list entry either by ID or by full name. At most one of the two is set apart
	/// from emptyValue, and emptyValue is the constructor value.
	/// </summary>
	internal sealed class ListReferenceField : DataField
	{
		private string listId = "";

		private string fullName = "";

		/// <summary>
		/// Marker for "not set", compared against by HoldsValue and ToXml.
		/// </summary>
		private string emptyValue;

		internal ListReferenceField(object owner, string value, string name, string tag, int level, int mode, int flags) : base(owner, name, tag, level, mode, flags)
		{
			this.listId = value;
			this.fullName = value;
			this.emptyValue = value;
		}

		/// <summary>
		/// Setting the ID clears the full name, so the two never compete.
		/// </summary>
		internal void SetXmlTag(string value)
		{
			if (value == null)
			{
				value = "";
			}
			this.listId = value;
			this.fullName = this.emptyValue;
			this.SetIncluded(true);
		}

		/// <summary>
		/// Setting the full name clears the ID.
		/// </summary>
		internal void SetFullName(string value)
		{
			if (value == null)
			{
				value = "";
			}
			this.listId = this.emptyValue;
			this.fullName = value;
			this.SetIncluded(true);
		}

		internal string OwnerLacksValue()
		{
			string result = this.listId;
			return result;
		}

		internal string GetOrdinal()
		{
			string result = this.fullName;
			return result;
		}

		/// <summary>
		/// Reads a fragment such as
		/// "&lt;ListID&gt;x&lt;/ListID&gt;&lt;FullName&gt;y&lt;/FullName&gt;". Both parts are reset
		/// first, so a part that is absent stays unset. The offsets 8 and 10 are the lengths of
		/// "&lt;ListID&gt;" and "&lt;FullName&gt;". The full name is unescaped; the ID is not.
		/// </summary>
		internal override void SetValue(string text)
		{
			this.listId = this.emptyValue;
			this.fullName = this.emptyValue;
			if (text.Equals(""))
			{
				return;
			}
			text = text.Trim();
			int start = text.IndexOf("<ListID>");
			if (start != -1)
			{
				int end = text.IndexOf("</ListID>");
				if (end != -1)
				{
					this.listId = HttpText.Slice(text, start + 8, end);
				}
			}
			start = text.IndexOf("<FullName>");
			if (start != -1)
			{
				int end = text.IndexOf("</FullName>");
				if (end != -1)
				{
					this.fullName = XmlTextCodec.Unescape(HttpText.Slice(text, start + 10, end));
				}
			}
		}

		/// <summary>
		/// Any QbException from ToXml is turned into an empty string.
		/// </summary>
		internal override string ToXmlValue()
		{
			try
			{
				return this.ToXml();
			}
			catch (QbException)
			{
				return "";
			}
		}

		internal override bool HoldsValue()
		{
			bool result = !this.listId.Equals(this.emptyValue) || !this.fullName.Equals(this.emptyValue);
			return result;
		}

		/// <summary>
		/// When UsesOnlineTickets is true, the full name is preferred and the ID is the fallback.
		/// Otherwise the ID is preferred. The full name is escaped on output.
		/// </summary>
		internal override string ToXml()
		{
			string xml = "<" + this.GetTag() + ">";
			if (this.UsesOnlineTickets())
			{
				if (!this.fullName.Equals(this.emptyValue))
				{
					xml = xml + "<FullName>" + XmlTextCodec.Escape(this.fullName) + "</FullName>";
				}
				else
				{
					xml = xml + "<ListID>" + this.listId + "</ListID>";
				}
			}
			else if (!this.listId.Equals(this.emptyValue))
			{
				xml = xml + "<ListID>" + this.listId + "</ListID>";
			}
			else
			{
				xml = xml + "<FullName>" + XmlTextCodec.Escape(this.fullName) + "</FullName>";
			}
			xml = xml + "</" + this.GetTag() + ">";
			string result = xml;
			return result;
		}
	}
	/// <summary>
	/// Credit card block of nineteen text fields. Indexes 0..6 form the input info and indexes
	/// 7..18 form the result info. It needs request version 4.1 and is marked offline only.
	/// </summary>
	internal sealed class CreditCardTransaction : CompositeField
	{
		private TextField cardNumber;

		private TextField expirationMonth;

		private TextField expirationYear;

		private TextField nameOnCard;

		private TextField cardAddress;

		private TextField cardPostalCode;

		private TextField commercialCardCode;

		private TextField resultCode;

		private TextField resultMessage;

		private TextField transactionId;

		private TextField merchantAccountNumber;

		private TextField authorizationCode;

		private TextField avsStreet;

		private TextField avsZip;

		private TextField reconBatchId;

		private TextField paymentGroupingCode;

		private TextField paymentStatus;

		private TextField authorizationTime;

		private TextField authorizationStamp;

		/// <summary>
		/// Index of the first result field. ToXml and SetXmlTag split the two XML groups here.
		/// </summary>
		private int resultStart = 0;

		internal CreditCardTransaction(object owner, string value, string name, int level, int mode, int flags) : base(owner, value, name, level, mode, flags)
		{
			this.cardNumber = new TextField(owner, "", "CreditCardNumber", "CreditCardNumber", 0, 2, 2, 0);
			this.expirationMonth = new TextField(owner, "", "ExpirationMonth", "ExpirationMonth", 0, 2, 2, 0);
			this.expirationYear = new TextField(owner, "", "ExpirationYear", "ExpirationYear", 0, 2, 2, 0);
			this.nameOnCard = new TextField(owner, "", "NameOnCard", "NameOnCard", 0, 2, 2, 0);
			this.cardAddress = new TextField(owner, "", "CreditCardAddress", "CreditCardAddress", 1, 2, 2, 0);
			this.cardPostalCode = new TextField(owner, "", "CreditCardPostalCode", "CreditCardPostalCode", 0, 2, 2, 0);
			this.commercialCardCode = new TextField(owner, "", "CommercialCardCode", "CommercialCardCode", 1, 2, 2, 0);
			this.resultCode = new TextField(owner, "", "ResultCode", "ResultCode", 0, 2, 2, 0);
			this.resultMessage = new TextField(owner, "", "ResultMessage", "ResultMessage", 0, 2, 2, 0);
			this.transactionId = new TextField(owner, "", "CreditCardTransID", "CreditCardTransID", 0, 2, 2, 0);
			this.merchantAccountNumber = new TextField(owner, "", "MerchantAccountNumber", "MerchantAccountNumber", 0, 2, 2, 0);
			this.authorizationCode = new TextField(owner, "", "AuthorizationCode", "AuthorizationCode", 0, 2, 2, 0);
			this.avsStreet = new TextField(owner, "", "AVSStreet", "AVSStreet", 0, 2, 2, 0);
			this.avsZip = new TextField(owner, "", "AVSZip", "AVSZip", 0, 2, 2, 0);
			this.reconBatchId = new TextField(owner, "", "ReconBatchID", "ReconBatchID", 0, 2, 2, 0);
			this.paymentGroupingCode = new TextField(owner, "", "PaymentGroupingCode", "PaymentGroupingCode", 0, 2, 2, 0);
			this.paymentStatus = new TextField(owner, "", "PaymentStatus", "PaymentStatus", 0, 2, 2, 0);
			this.authorizationTime = new TextField(owner, "", "TxnAuthorizationTime", "TxnAuthorizationTime", 0, 2, 2, 0);
			this.authorizationStamp = new TextField(owner, "", "TxnAuthorizationStamp", "TxnAuthorizationStamp", 0, 2, 2, 0);
			// The order of this array fixes the order of the XML elements and which group each
			// field belongs to.
			DataField[] fields = new DataField[19];
			fields[0] = this.cardNumber;
			fields[1] = this.expirationMonth;
			fields[2] = this.expirationYear;
			fields[3] = this.nameOnCard;
			fields[4] = this.cardAddress;
			fields[5] = this.cardPostalCode;
			fields[6] = this.commercialCardCode;
			this.resultStart = 7;
			fields[7] = this.resultCode;
			fields[8] = this.resultMessage;
			fields[9] = this.transactionId;
			fields[10] = this.merchantAccountNumber;
			fields[11] = this.authorizationCode;
			fields[12] = this.avsStreet;
			fields[13] = this.avsZip;
			fields[14] = this.reconBatchId;
			fields[15] = this.paymentGroupingCode;
			fields[16] = this.paymentStatus;
			fields[17] = this.authorizationTime;
			fields[18] = this.authorizationStamp;
			this.Fields = fields;
			this.FieldCount = 19;
			this.SetRequiredVersion("4.1");
			this.MarkOfflineOnly();
		}

		/// <summary>
		/// Opens the input group, switches to the result group at resultStart, and closes the
		/// result group after the loop. A field with no value whose mode resolves to 0 for the
		/// requested level raises status 201. Other empty fields are left out.
		/// </summary>
		internal override string ToXml()
		{
			MessageBuilder builder = new MessageBuilder();
			builder.Append("<" + this.GetTag() + ">");
			builder.Append("<CreditCardTxnInputInfo>");
			int index;
			for (index = 0; index < this.FieldCount; index++)
			{
				if (index == this.resultStart)
				{
					builder.Append("</CreditCardTxnInputInfo>");
					builder.Append("<CreditCardTxnResultInfo>");
				}
				if (!this.Fields[index].HoldsValue() && this.Fields[index].ResolveMode(this.RequestedLevel) == 0)
				{
					throw new QbStatusException(201, "Required property '" + this.Fields[index].GetFieldName() + "' missing.");
				}
				if (this.Fields[index].HoldsValue())
				{
					builder.Append(this.Fields[index].ToXml());
				}
			}
			builder.Append("</CreditCardTxnResultInfo>");
			builder.Append("</" + this.GetTag() + ">");
			string result = builder.e();
			return result;
		}

		/// <summary>
		/// Wraps the fragment in a CreditCardTxnInfo root so SetXmlTag can find the group paths,
		/// then clears the included flag.
		/// </summary>
		internal override void SetValue(string xml)
		{
			this.SetXmlTag("<CreditCardTxnInfo>" + xml + "</CreditCardTxnInfo>");
			this.SetIncluded(false);
		}

		/// <summary>
		/// Empty input clears all nineteen fields. Otherwise the XML is parsed into a tree, and
		/// each field takes the text of its child element in its group. A missing group or child
		/// clears that field, so every field is overwritten on each call.
		/// </summary>
		public void SetXmlTag(string xml)
		{
			int index;
			if (xml == null || xml.Length == 0)
			{
				for (index = 0; index < 19; index++)
				{
					this.Fields[index].SetValue("");
				}
			}
			else
			{
				XmlTextCodec codec = new XmlTextCodec();
				codec.Clear();
				try
				{
					codec.SetKeepTree(true);
					codec.Parse(xml);
				}
				catch (System.Exception)
				{
					// Any parse failure is reported as status 901, whatever the underlying
					// exception.
					throw new QbStatusException(901, "Unable to parse CreditCardTxnInfo. (Invalid XML)");
				}
				XmlElement inputInfo = codec.FindElement("/CreditCardTxnInfo/CreditCardTxnInputInfo");
				for (index = 0; index < this.resultStart; index++)
				{
					XmlElement node = null;
					if (inputInfo != null)
					{
						node = inputInfo.FindChild(this.Fields[index].GetTag());
					}
					if (node != null)
					{
						this.Fields[index].SetValue(node.GetText());
					}
					else
					{
						this.Fields[index].SetValue("");
					}
				}
				XmlElement resultInfo = codec.FindElement("/CreditCardTxnInfo/CreditCardTxnResultInfo");
				for (index = this.resultStart; index < this.FieldCount; index++)
				{
					XmlElement node = null;
					if (resultInfo != null)
					{
						node = resultInfo.FindChild(this.Fields[index].GetTag());
					}
					if (node != null)
					{
						this.Fields[index].SetValue(node.GetText());
					}
					else
					{
						this.Fields[index].SetValue("");
					}
				}
			}
		}
	}
	/// <summary>
	/// List field whose lines are LinkedTransaction objects built from text. The list is created on
	/// the first line.
	/// </summary>
	internal sealed class TextListField : LineContainer
	{
		internal TextListField(object owner, string value, string name, string tag, string lineTag, int level, int mode, int flags) : base(owner, value, name, tag, lineTag, level, mode, flags)
		{
		}

		public override void AddLine(string text)
		{
			if (this.Lines == null)
			{
				this.Lines = new ConnectionList();
			}
			this.Lines.Add(new LinkedTransaction(text));
		}
	}
	/// <summary>
	/// List field whose lines are StandardLineItem objects built from text. The list is created on
	/// the first line.
	/// </summary>
	internal sealed class ValueListField : LineContainer
	{
		internal ValueListField(object owner, string value, string name, string tag, string lineTag, int level, int mode, int flags) : base(owner, value, name, tag, lineTag, level, mode, flags)
		{
		}

		public override void AddLine(string text)
		{
			if (this.Lines == null)
			{
				this.Lines = new ConnectionList();
			}
			this.Lines.Add(new StandardLineItem(text));
		}
	}
	/// <summary>
	/// List field whose lines are AppliedToTransaction objects built from text. The list is created
	/// on the first line.
	/// </summary>
	internal sealed class NumericListField : LineContainer
	{
		public NumericListField(object owner, string value, string name, string tag, string lineTag, int level, int mode, int flags) : base(owner, value, name, tag, lineTag, level, mode, flags)
		{
		}

		public override void AddLine(string text)
		{
			if (this.Lines == null)
			{
				this.Lines = new ConnectionList();
			}
			this.Lines.Add(new AppliedToTransaction(text));
		}
	}
	/// <summary>
	/// Spreads one name string over five text fields and keeps their presence levels in step.
	/// </summary>
	internal sealed class NameComposite : SdkConstants
	{
		internal TextField first;

		internal TextField middle;

		internal TextField last;

		internal TextField suffix;

		internal TextField prefix;

		internal NameComposite(TextField first, TextField prefix, TextField middle, TextField last, TextField suffix)
		{
			this.first = first;
			this.middle = middle;
			this.last = last;
			this.suffix = suffix;
			this.prefix = prefix;
		}

		/// <summary>
		/// If the first field has text, that text alone is returned. Otherwise prefix, middle and
		/// last are joined, each followed by a space, and the suffix is appended. Empty parts are
		/// skipped.
		/// </summary>
		internal string GetFullName()
		{
			string result;
			if (!this.first.OwnerLacksValue().Equals(""))
			{
				result = this.first.OwnerLacksValue();
				return result;
			}
			result = "";
			if (!this.prefix.OwnerLacksValue().Equals(""))
			{
				result = result + this.prefix.OwnerLacksValue() + " ";
			}
			if (!this.middle.OwnerLacksValue().Equals(""))
			{
				result = result + this.middle.OwnerLacksValue() + " ";
			}
			if (!this.last.OwnerLacksValue().Equals(""))
			{
				result = result + this.last.OwnerLacksValue() + " ";
			}
			result += this.suffix.OwnerLacksValue();
			return result;
		}

		/// <summary>
		/// Empty text clears all five fields. Otherwise each field takes one part from NameParser.
		/// Afterwards, a set first field with a middle presence other than 0 sets the other four
		/// fields to level 2, and an unset first field sets them to level 1.
		/// </summary>
		internal void SetFromText(string text)
		{
			NameParser parser = new NameParser();
			if (text == null || text.Length == 0)
			{
				this.first.SetValue2("");
				this.prefix.SetValue2("");
				this.middle.SetValue2("");
				this.last.SetValue2("");
				this.suffix.SetValue2("");
			}
			else
			{
				bool parsed = parser.Parse(text);
				this.first.SetValue2(parser.GetFullName());
				this.prefix.SetValue2(parser.GetSalutation());
				this.middle.SetValue2(parser.GetLastName());
				this.last.SetValue2(parser.GetFirstName());
				this.suffix.SetValue2(parser.GetMiddleName());
			}
			if (this.first.HoldsValue() && this.middle.GetPresence() != 0)
			{
				this.SetOverrideLevel(2);
			}
			else if (!this.first.HoldsValue())
			{
				this.SetOverrideLevel(1);
			}
		}

		/// <summary>
		/// Marks all five fields included before parsing.
		/// </summary>
		internal void SetFromTextMarked(string text)
		{
			this.first.SetIncluded(true);
			this.middle.SetIncluded(true);
			this.last.SetIncluded(true);
			this.suffix.SetIncluded(true);
			this.prefix.SetIncluded(true);
			this.SetFromText(text);
		}

		/// <summary>
		/// Applies the level to every field except first.
		/// </summary>
		public void SetOverrideLevel(int level)
		{
			this.middle.SetPresence(level);
			this.last.SetPresence(level);
			this.suffix.SetPresence(level);
			this.prefix.SetPresence(level);
		}

		/// <summary>
		/// Applies the level to all five fields.
		/// </summary>
		public void SetOverrideLevelWithFirst(int level)
		{
			this.SetOverrideLevel(level);
			this.first.SetPresence(level);
		}
	}
}

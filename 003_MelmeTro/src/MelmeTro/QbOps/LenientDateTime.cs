using System;
using System.Globalization;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// A date or date and time read from text in any usual form (e.g. "2020-01-02",
	/// "2020-01-02T03:04:05", "2020-01-02T03:04:05+01:00", "01/02/2020"), kept with its UTC offset
	/// when the text gave one.
	/// </summary>
	public class LenientDateTime
	{
		private readonly DateTimeOffset value;
		private readonly bool hasOffset;

		private LenientDateTime(DateTimeOffset value, bool hasOffset)
		{
			this.value = value;
			this.hasOffset = hasOffset;
		}

		/// <summary>Reads the text; text that is no date throws FormatException.</summary>
		public static LenientDateTime Parse(string s)
		{
			string text = s.Trim();
			DateTimeOffset parsed;
			if (!DateTimeOffset.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, out parsed)
				&& !DateTimeOffset.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, out parsed))
			{
				throw new FormatException("The value '" + s + "' is not a valid date.");
			}
			// An offset is present when the text ends in Z or in +hh:mm / -hh:mm after the time.
			int t = text.IndexOf('T');
			bool offset = text.EndsWith("Z", StringComparison.OrdinalIgnoreCase)
				|| (t > 0 && (text.IndexOf('+', t) > 0 || text.IndexOf('-', t) > 0));
			return new LenientDateTime(parsed, offset);
		}

		/// <summary>
		/// The value in the format; an empty format gives the qbXML date and time
		/// ("yyyy-MM-ddTHH:mm:ss", with the offset when one was read).
		/// </summary>
		public string ToFormattedString(string format)
		{
			if (string.IsNullOrEmpty(format))
			{
				format = hasOffset ? "yyyy-MM-ddTHH:mm:sszzz" : "yyyy-MM-ddTHH:mm:ss";
			}
			return value.ToString(format, CultureInfo.InvariantCulture);
		}
	}
}

using System;
using System.Globalization;
using System.IO;
using System.Security;
using System.Text;
using System.Text.RegularExpressions;
using System.Web;

namespace QbXml.Transactions
{
	/// <summary>
	/// Shared string, date, file and log helpers. Some helpers still do the same thing under
	/// several names; each name does what its callers use it for.
	/// </summary>
	public static class StringHelper
	{
		#region Empty checks

		public static bool IsNullOrEmpty(string s) { return string.IsNullOrEmpty(s); }
		public static bool IsNullOrWhiteSpace(string s) { return string.IsNullOrWhiteSpace(s); }

		#endregion

		#region Conversions

		/// <summary>
		/// The value as a boolean: true for "true", "yes", "on" or "1" in any case, false for any
		/// other text, and the default when the value is null or empty.
		/// </summary>
		public static bool GetAsBool(string s, bool defaultValue)
		{
			if (string.IsNullOrEmpty(s) || s.Trim().Length == 0) return defaultValue;
			string v = s.Trim().ToLowerInvariant();
			return v == "true" || v == "yes" || v == "on" || v == "1";
		}

		/// <summary>"true" or "false".</summary>
		public static string BoolToString(bool b) { return b ? "true" : "false"; }

		/// <summary>The number as text (invariant culture).</summary>
		public static string IntToString(int i) { return i.ToString(CultureInfo.InvariantCulture); }

		/// <summary>The whole number in the text, or the default when there is none.</summary>
		public static int ToInt(string s, int defaultValue)
		{
			int i;
			return s != null && int.TryParse(s.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out i) ? i : defaultValue;
		}

		/// <summary>The whole number in the text; 0 when there is none (e.g. an unset count).</summary>
		public static int ParseInt(string s) { return ToInt(s, 0); }

		public static long EvaluateAsLong(string s)
		{
			long l;
			return s != null && long.TryParse(s.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out l) ? l : 0;
		}

		public static double ParseDouble(string s, double defaultValue)
		{
			double d;
			return s != null && double.TryParse(s.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out d) ? d : defaultValue;
		}

		#endregion

		#region Text

		/// <summary>The text without leading and trailing white space; null stays null.</summary>
		public static string Trim(string s) { return s == null ? null : s.Trim(); }

		public static string Replace(string s, string oldValue, string newValue) { return s == null ? null : s.Replace(oldValue, newValue); }

		/// <summary>Replaces every match of the regular expression.</summary>
		public static string RegexReplace(string s, string pattern, string replacement) { return s == null ? null : Regex.Replace(s, pattern, replacement); }

		/// <summary>string.Format with the invariant culture.</summary>
		public static string FormatInvariant(string format, params object[] args) { return string.Format(CultureInfo.InvariantCulture, format, args); }

		/// <summary>Escapes &amp;, &lt;, &gt;, quotes and apostrophes for XML text; null gives "".</summary>
		public static string EscapeXml(string s) { return s == null ? "" : SecurityElement.Escape(s); }

		public static string UnescapeXml(string s)
		{
			if (s == null) return null;
			return s.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&quot;", "\"").Replace("&apos;", "'").Replace("&amp;", "&");
		}

		/// <summary>Splits on the delimiter string; null or "" gives an empty array.</summary>
		public static string[] Split(string s, string delimiter)
		{
			if (string.IsNullOrEmpty(s)) return new string[0];
			return s.Split(new string[] { delimiter }, StringSplitOptions.None);
		}

		/// <summary>
		/// Splits on any of the delimiter characters; with trim set, parts are trimmed and empty
		/// ones dropped. Null or "" gives null (nothing to split).
		/// </summary>
		public static string[] SplitOrNull(string s, bool trim, string delimiters)
		{
			if (string.IsNullOrEmpty(s)) return null;
			string[] parts = s.Split(delimiters.ToCharArray());
			if (!trim) return parts;
			System.Collections.Generic.List<string> kept = new System.Collections.Generic.List<string>();
			foreach (string p in parts)
			{
				if (p.Trim().Length > 0) kept.Add(p.Trim());
			}
			return kept.ToArray();
		}

		/// <summary>As SplitOrNull, but null or "" gives an empty array.</summary>
		public static string[] Split(string s, bool trim, string delimiters)
		{
			string[] parts = SplitOrNull(s, trim, delimiters);
			return parts == null ? new string[0] : parts;
		}

		/// <summary>The UTF-8 bytes of the text.</summary>
		public static byte[] GetUtf8Bytes(string s) { return Encoding.UTF8.GetBytes(s ?? ""); }
		/// <summary>The bytes as Base64 text.</summary>
		public static string ToBase64(byte[] bytes) { return Convert.ToBase64String(bytes); }
		/// <summary>The bytes read as UTF-8 text; null gives "".</summary>
		public static string GetUtf8String(byte[] bytes) { return bytes == null ? "" : Encoding.UTF8.GetString(bytes); }
		/// <summary>The bytes read in the named encoding; null gives "".</summary>
		public static string GetStringInEncoding(byte[] bytes, string encoding) { return bytes == null ? "" : Encoding.GetEncoding(encoding).GetString(bytes); }
		/// <summary>Decodes a form-encoded (URL-encoded) body.</summary>
		public static string UrlDecode(string s) { return s == null ? null : HttpUtility.UrlDecode(s); }

		#endregion

		#region Names and errors

		/// <summary>The class name of the object, used as an error code and in log lines ("X request sent").</summary>
		public static string GetTypeName(object o) { return o.GetType().Name; }
		/// <summary>The exception's message, the text a wrapping ProviderException carries on.</summary>
		public static string GetMessage(Exception e) { return e.Message; }

		#endregion

		#region Dates

		/// <summary>The time stamp format of log lines.</summary>
		public const string LogTimeFormat = "yyyy-MM-ddTHH:mm:ss.fff";

		public static DateTime GetCurrentDateTime() { return DateTime.Now; }
		public static DateTime GetUtcDateTime() { return DateTime.UtcNow; }
		/// <summary>Now, in milliseconds since 1970-01-01 UTC.</summary>
		public static long GetTimeAsLong() { return (DateTime.UtcNow.Ticks - new DateTime(1970, 1, 1).Ticks) / TimeSpan.TicksPerMillisecond; }

		/// <summary>The time in the format; an empty format gives the log time stamp format.</summary>
		public static string FormatDate(DateTime t, string format)
		{
			return t.ToString(string.IsNullOrEmpty(format) ? LogTimeFormat : format, CultureInfo.InvariantCulture);
		}

		/// <summary>The time converted to UTC, in the format.</summary>
		public static string FormatTimeInstantUTC(DateTime t, string format) { return FormatDate(t.ToUniversalTime(), format); }
		/// <summary>A time in milliseconds since 1970-01-01 UTC, as local time in the format.</summary>
		public static string FormatLogDate(long millis, string format)
		{
			return FormatDate(new DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddMilliseconds(millis).ToLocalTime(), format);
		}

		/// <summary>
		/// A date or time given as text, rewritten in the format (e.g. "yyyy-MM-dd"); empty text stays
		/// as it is and text that is no date throws.
		/// </summary>
		public static string FormatDate(string value, string format)
		{
			if (string.IsNullOrEmpty(value)) return value;
			return MelmeTro.QbOps.LenientDateTime.Parse(value).ToFormattedString(format);
		}

		/// <summary>As FormatDate(value, outputFormat); the input format is not needed (any usual form is read).</summary>
		public static string AlterDate(string value, string inputFormat, string outputFormat) { return FormatDate(value, outputFormat); }

		#endregion

		#region Files

		/// <summary>Writes the text to the file, appending or replacing its content.</summary>
		public static void WriteStringToFile(RSBContext ctx, string data, string path, bool append)
		{
			using (StreamWriter w = new StreamWriter(path, append, new UTF8Encoding(false)))
			{
				w.Write(data);
			}
		}

		/// <summary>Appends the text to the log file.</summary>
		public static void LogToFile(RSBContext ctx, string text, string path) { WriteStringToFile(ctx, text, path, true); }

		/// <summary>The whole content of the file.</summary>
		public static string ReadFile(string path) { return File.ReadAllText(path); }

		/// <summary>True when the path names an existing file or folder.</summary>
		public static bool PathExists(string path) { return !string.IsNullOrEmpty(path) && (File.Exists(path) || Directory.Exists(path)); }

		/// <summary>True when the folder exists.</summary>
		public static bool DirectoryExists(string path) { return !string.IsNullOrEmpty(path) && Directory.Exists(path); }

		/// <summary>The two path parts joined.</summary>
		public static string CombinePath(string directory, string name) { return Path.Combine(directory ?? "", name); }

		/// <summary>True when the path is absolute.</summary>
		public static bool IsAbsolutePath(string path) { return Path.IsPathRooted(path); }

		/// <summary>The folder a location names: the location itself when it is a folder, else the folder of the file.</summary>
		public static string GetFolder(string location)
		{
			if (string.IsNullOrEmpty(location) || Directory.Exists(location)) return location;
			return Path.GetDirectoryName(location);
		}

		/// <summary>The files in the folder matching the pattern (e.g. "*.dll").</summary>
		public static string[] GetFiles(string directory, string pattern) { return Directory.GetFiles(directory, pattern); }

		/// <summary>The file name of a table script: the name given, with ".rsd" added when it has no extension.</summary>
		public static string GetScriptFileName(RSBContext ctx, string script)
		{
			string name = Path.GetFileName(script);
			return Path.HasExtension(name) ? name : name + ".rsd";
		}

		#endregion
	}
}

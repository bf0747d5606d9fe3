using System;
using System.Text;

namespace MelmeTro.oputils.oauth
{
	/// <summary>OAuth helpers.</summary>
	public static class OAuthBase
	{
		private const string Unreserved = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789-._~";

		/// <summary>
		/// Percent-encodes the text as OAuth requires (RFC 3986): letters, digits and "-._~" stay,
		/// every other UTF-8 byte becomes %XX with upper-case hex digits. Null gives "".
		/// </summary>
		public static string Encode(string s)
		{
			if (s == null) return "";
			StringBuilder sb = new StringBuilder();
			foreach (byte b in Encoding.UTF8.GetBytes(s))
			{
				if (Unreserved.IndexOf((char)b) >= 0)
				{
					sb.Append((char)b);
				}
				else
				{
					sb.Append('%').Append(b.ToString("X2"));
				}
			}
			return sb.ToString();
		}
	}
}

using System;
using System.Security.Cryptography;
using System.Text;

namespace MelmeTro.QuickbooksadoOps
{
	/// <summary>Small helpers for setting up the Remote Connector.</summary>
	public static class Tools
	{
		private const string Letters = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789";

		public static bool IsNullOrEmpty(string s)
		{
			return string.IsNullOrEmpty(s);
		}

		/// <summary>A random string of letters and digits of the given length (e.g. a generated password).</summary>
		public static string GenerateRandomString(int length)
		{
			StringBuilder sb = new StringBuilder(length);
			byte[] b = new byte[1];
			using (RNGCryptoServiceProvider rng = new RNGCryptoServiceProvider())
			{
				while (sb.Length < length)
				{
					rng.GetBytes(b);
					// Bytes past the last whole multiple of the alphabet's size are skipped, so every
					// character is equally likely.
					if (b[0] < 256 - 256 % Letters.Length)
					{
						sb.Append(Letters[b[0] % Letters.Length]);
					}
				}
			}
			return sb.ToString();
		}
	}
}

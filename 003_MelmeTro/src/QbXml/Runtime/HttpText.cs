using System;
using System.Security.Cryptography;
using System.Text;

namespace QbXml.Transactions
{
    /// <summary>
    /// Text and byte helpers of the engine: substrings by position, text/byte conversion,
    /// Base64, hex, hashing and case-insensitive comparison.
    /// </summary>
    internal static class HttpText
    {
        /// <summary>Substring from start up to (not including) end, clipped to the text.</summary>
        public static string Slice(string text, int start, int end)
        {
            if (text == null)
                return "";
            if (start < 0)
                start = 0;
            if (end > text.Length)
                end = text.Length;
            if (start >= end)
                return "";
            return text.Substring(start, end - start);
        }

        /// <summary>Substring from start to the end of the text.</summary>
        public static string Slice(string text, int start)
        {
            if (text == null || start >= text.Length)
                return "";
            return text.Substring(start < 0 ? 0 : start);
        }

        /// <summary>Equal, ignoring case; null equals only null.</summary>
        public static bool EqualsIgnoreCase(string a, string b)
        {
            if (a == null || b == null)
                return a == b;
            return String.Compare(a, b, StringComparison.OrdinalIgnoreCase) == 0;
        }

        public static bool EqualsIgnoreCase(object a, string b)
        {
            return EqualsIgnoreCase(a == null ? null : a.ToString(), b);
        }

        /// <summary>Null or empty.</summary>
        public static bool IsNullOrEmpty(string text)
        {
            return text == null || text.Length == 0;
        }

        /// <summary>UTF-8 bytes of the text.</summary>
        public static byte[] GetBytes(string text)
        {
            return Encoding.UTF8.GetBytes(text == null ? "" : text);
        }

        /// <summary>The text, usable as text or as its UTF-8 bytes.</summary>
        public static TextBytes ToTextBytes(string text)
        {
            return new TextBytes(text);
        }

        /// <summary>Copy of the bytes (an empty array for null).</summary>
        public static byte[] CopyBytes(byte[] data)
        {
            return data == null ? new byte[0] : (byte[])data.Clone();
        }

        /// <summary>Text of UTF-8 bytes.</summary>
        public static string GetString(byte[] data)
        {
            return data == null ? "" : Encoding.UTF8.GetString(data);
        }

        /// <summary>Text of count bytes from start.</summary>
        public static string GetString(byte[] data, int start, int count)
        {
            return Encoding.UTF8.GetString(data, start, count);
        }

        /// <summary>Copy of count bytes from start.</summary>
        public static byte[] CopyBytes(byte[] data, int start, int count)
        {
            byte[] copy = new byte[count];
            Array.Copy(data, start, copy, 0, count);
            return copy;
        }

        /// <summary>Decodes Base64 bytes.</summary>
        public static byte[] FromBase64(byte[] data)
        {
            return Convert.FromBase64String(Encoding.ASCII.GetString(data).Trim());
        }

        /// <summary>Base64 of the UTF-8 text (kind 1 is the only kind used).</summary>
        public static string ToBase64(int kind, string text)
        {
            return Convert.ToBase64String(GetBytes(text));
        }

        /// <summary>Integer in the text; anything else gives 0.</summary>
        public static int ParseInt(string text)
        {
            int value;
            return int.TryParse(text == null ? "" : text.Trim(), out value) ? value : 0;
        }

        /// <summary>Hexadecimal form of a number (chunk sizes).</summary>
        public static string ToHex(int value)
        {
            return value.ToString("X");
        }

        /// <summary>Splits on the separator, optionally dropping empty and trimming parts.</summary>
        public static string[] Split(string text, string separator, bool removeEmpty)
        {
            string[] parts = (text == null ? "" : text).Split(new string[] { separator }, removeEmpty ? StringSplitOptions.RemoveEmptyEntries : StringSplitOptions.None);
            if (removeEmpty)
            {
                for (int i = 0; i < parts.Length; i++)
                    parts[i] = parts[i].Trim();
            }
            return parts;
        }

        /// <summary>URL-decoded text (user names and passwords taken from a URL).</summary>
        public static string UrlDecode(string text)
        {
            return text == null ? "" : Uri.UnescapeDataString(text);
        }

        /// <summary>The value as count big-endian bytes.</summary>
        public static byte[] ToBigEndian(int value, int count)
        {
            byte[] bytes = new byte[count];
            for (int i = count - 1; i >= 0; i--)
            {
                bytes[i] = (byte)(value & 0xFF);
                value >>= 8;
            }
            return bytes;
        }

        /// <summary>
        /// Transforms bytes: kind 8 gives lower-case hex text, 6 the MD5 digest, 2 the SHA-1 digest.
        /// </summary>
        public static byte[] Transform(int kind, byte[] data)
        {
            switch (kind)
            {
                case 8:
                {
                    StringBuilder sb = new StringBuilder();
                    foreach (byte b in data)
                        sb.Append(b.ToString("x2"));
                    return Encoding.ASCII.GetBytes(sb.ToString());
                }
                case 6:
                    using (MD5 md5 = MD5.Create())
                        return md5.ComputeHash(data);
                case 2:
                    using (SHA1 sha = SHA1.Create())
                        return sha.ComputeHash(data);
                default:
                    throw new QbStatusException(999, "Unsupported transformation " + kind + ".");
            }
        }

        /// <summary>Same bytes.</summary>
        public static bool BytesEqual(byte[] a, byte[] b)
        {
            if (a == null || b == null)
                return a == b;
            if (a.Length != b.Length)
                return false;
            for (int i = 0; i < a.Length; i++)
            {
                if (a[i] != b[i])
                    return false;
            }
            return true;
        }

        /// <summary>Kind 9: XML text with its character references decoded.</summary>
        public static byte[] DecodeXmlEntities(int kind, byte[] data)
        {
            return GetBytes(XmlTextCodec.Unescape(GetString(data)));
        }
    }
}

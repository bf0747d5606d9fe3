// Stands in for the integration engine's plug-in API: value conversions for attribute strings.
// MIRORELUtils is this same class under the engine's other name (a global alias, like RSBOperation).

using System;
using System.Globalization;

namespace MelmeTro
{
    public static class RSBUtils
    {
        /// <summary>The text as a whole number; a value that is not one throws FormatException.</summary>
        public static long GetAsLong(string s)
        {
            return long.Parse(s.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture);
        }

        public static int GetAsInt(string s)
        {
            return (int)GetAsLong(s);
        }

        /// <summary>True for "true", "yes", "on" or "1" in any case; anything else, null included, is false.</summary>
        public static bool GetAsBool(string s)
        {
            if (s == null) return false;
            string v = s.Trim().ToLowerInvariant();
            return v == "true" || v == "yes" || v == "on" || v == "1";
        }
    }
}

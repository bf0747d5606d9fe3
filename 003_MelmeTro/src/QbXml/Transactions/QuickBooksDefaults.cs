#region using

using System;

using CultInfo = System.Globalization.CultureInfo;
using ResManager = System.Resources.ResourceManager;

#endregion // using

namespace QbXml.Transactions {
	internal class QuickBooksDefaults {
		/// <summary>
		/// The factory is registered once, when the class is first used.
		/// </summary>
		static QuickBooksDefaults() {
			PluginRegistry.Register(new QuickBooksQueryItemFactory());
		}
		public static bool UseCache = false;
        public static bool UseStrictMode = false;

        /* Default date format used when converting from a string to a DateTime and back again in 
           * formats like "2000-02-08T16:23:54Z"
           */
        public static string DateFormats = "yyyy-MM-dd'T'HH:mm:sszzz;yyyy-MM-dd";
        public static string[] ListFilters = null;
        public static string[] ItemFilters = null;

        public static ValueStore Store = new ValueStore();
	}
}

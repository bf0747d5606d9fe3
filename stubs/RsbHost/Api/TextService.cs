// Stands in for the integration engine's "language.service": the named items of the script a request runs
// in (e.g. "_query", the parsed SQL statement), which operations read through RSBContext.GetService.

using System.Collections.Generic;

namespace MelmeTro
{
    public class TextService
    {
        private readonly Dictionary<string, RSBItem> items = new Dictionary<string, RSBItem>();

        /// <summary>The named item, or null when the script has none of that name.</summary>
        public RSBItem GetItem(string name)
        {
            RSBItem item;
            return items.TryGetValue(name, out item) ? item : null;
        }

        /// <summary>Engine side: makes an item visible under a name.</summary>
        public void SetItem(string name, RSBItem item)
        {
            items[name] = item;
        }
    }
}

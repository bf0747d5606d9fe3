// Stands in for the integration engine's plug-in API: an item of named attributes (one or more values each).
// MIRORELItem is this same interface under the engine's other name (a global alias, like RSBOperation).

namespace MelmeTro
{
    /// <summary>
    /// Named attributes with one or more values. A name ending in '#' adds a value to the attribute named
    /// without it; indexes count from 0.
    /// </summary>
    public interface RSBItem
    {
        void SetAttr(string name, string value);
        void SetAttr(string name, string value, int i);
        /// <summary>The first value, or null when the attribute is not set.</summary>
        string GetAttr(string name);
        string GetAttr(string name, int i);
        int GetAttrCount(string name);
        /// <summary>The attribute names in the order they were first set.</summary>
        string[] ListAttrs();
        /// <summary>The attribute names matching a pattern in which '*' stands for any text.</summary>
        string[] ListAttrs(string pattern);
        /// <summary>Replaces this item's attributes with copies of the other item's.</summary>
        void CopyFrom(RSBItem item);
    }
}

// Event sink of the XML parser component (XmlClient).
namespace nsoftware.IPWorks
{
    /// <summary>
    /// EC, Eb, ED and Ey are each declared twice with different parameter lists, so an implementer
    /// must supply both of each. R and f take the same parameter list (string, string, string,
    /// bool).
    /// </summary>
    public interface IEXMLpEvents
    {
        void Ev(byte[] data);
        void EJ(string text);
        void R(string name, string prefix, string uri, bool flag);
        void EC(string name);
        void EC(int index, string text);
        void Eb(string name, string[] values);
        void Eb(string text);
        void ED(string text);
        void Ey(string text);
        void ED(string name, string text);
        void f(string name, string prefix, string uri, bool flag);
        void Ey(string name, string text);
    }
}

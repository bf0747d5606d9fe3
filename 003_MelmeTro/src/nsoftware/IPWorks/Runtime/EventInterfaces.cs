// Event sink of the XML parser component (XmlClient).
namespace nsoftware.IPWorks
{
    public interface IEXMLpEvents
    {
        void Data(byte[] data);
        void Error(string text);
        void StartElement(string name, string prefix, string uri, bool flag);
        void EndElement(string name);
        void Attribute(int index, string text);
        void Children(string name, string[] values);
        void Children(string text);
        void Comment(string text);
        void Processing(string text);
        void Comment(string name, string text);
        void Node(string name, string prefix, string uri, bool flag);
        void Processing(string name, string text);
    }
}

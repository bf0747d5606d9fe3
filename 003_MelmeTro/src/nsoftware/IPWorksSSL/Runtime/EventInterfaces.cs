// Event sinks of the IPWorksSSL components (EHTTPS, EJSONS, EIPDaemonS).
namespace nsoftware.IPWorksSSL
{
    public interface IEHTTPSEvents
    {
        void ConnectionStatus(int connectionEvent, string description);
        void HeaderEvent(string url, int statusCode, string description);
        void EndTransfer(int direction, string text);
        void Error(int errorCode);
        void Header(int index, string value);
        void Headers(string field, string value);
        void Redirect(string location, bool[] doRedirect);
        void Response(string version, string statusCode, string description, string reason, string statusLine, bool done);
        void Response(byte[] bytes, string direction, string contentType, string transferId, bool[] done);
        void EndTransfer(string text);
        void Header(int direction);
        void Status(string url, int statusCode, string description);
        void TransferEvent(int direction, long bytesWritten, int bytesTotal, byte[] text);
    }

    public interface IEJSONSEvents
    {
        void Data(byte[] data);
        void Header(int index, string text);
        void Status(string name, int code, string text);
        void Field(int index, string text);
        void Message(string text);
        void Attribute(int index, string text);
        void Tag(string name, string text);
        void Name(string name);
        void Flags(string name, bool[] flags);
        void Element(string name, string value, string path, string type, string text, bool flag);
        void Block(byte[] data, string name, string path, string type, bool[] flags);
        void Text(string text);
        void Notice(string text);
        void Progress(string name, int value, string text);
    }

    public interface IEIPDaemonSEvents
    {
        void ConnectedEvent(string remoteAddress, int remotePort, string text);
        void DataReceivedEvent(string remoteAddress, int remotePort, bool[] accept);
        void DataIn(string connId, byte[] text, bool eol);
        void Disconnected(string connId, int statusCode, string description);
        void Error(string connId, int errorCode, string description);
        void DisconnectedEvent(string message);
        void Transfer(string connId, byte[] text, string remoteHost, string remotePort, string message, bool[] done);
        void StatusText(string connId, string message);
    }
}

// Event sinks of the IPWorksSSL components (EHTTPS, EJSONS, EIPDaemonS).
namespace nsoftware.IPWorksSSL
{
    /// <summary>
    /// Et, EA, EO and K are each declared twice with different parameter lists, so an implementing
    /// class needs one method per signature. m and t share the list (string, int, string).
    /// </summary>
    public interface IEHTTPSEvents
    {
        void Et(int connectionEvent, string description);
        void m(string url, int statusCode, string description);
        void EA(int direction, string text);
        void Et(int errorCode);
        void EO(int index, string value);
        void Es(string field, string value);
        /// <summary>
        /// doRedirect is an array, so values an implementer stores in its elements are seen by the
        /// caller.
        /// </summary>
        void Ev(string location, bool[] doRedirect);
        void K(string version, string statusCode, string description, string reason, string statusLine, bool done);
        void K(byte[] bytes, string direction, string contentType, string transferId, bool[] done);
        void EA(string text);
        void EO(int direction);
        void t(string url, int statusCode, string description);
        void w(int direction, long bytesWritten, int bytesTotal, byte[] text);
    }

    /// <summary>
    /// Its fourteen members have distinct names, with no overloads. fN, fi and fw share the list
    /// (int, string), and the bool[] parameters of ff and Et let an implementer hand values back
    /// through their elements.
    /// </summary>
    public interface IEJSONSEvents
    {
        void mK(byte[] data);
        void fN(int index, string text);
        void NN(string name, int code, string text);
        void fi(int index, string text);
        void mE(string text);
        void fw(int index, string text);
        void fR(string name, string text);
        void mN(string name);
        void ff(string name, bool[] flags);
        void P(string name, string value, string path, string type, string text, bool flag);
        void Et(byte[] data, string name, string path, string type, bool[] flags);
        void mi(string text);
        void mw(string text);
        void Ni(string name, int value, string text);
    }

    /// <summary>
    /// Five members take a connId string first (s, v, J, E and EJ), while A and O take
    /// remoteAddress and remotePort instead. O and E carry a bool[] whose elements the implementer
    /// can set for the caller.
    /// </summary>
    public interface IEIPDaemonSEvents
    {
        void A(string remoteAddress, int remotePort, string text);
        void O(string remoteAddress, int remotePort, bool[] accept);
        void s(string connId, byte[] text, bool eol);
        void v(string connId, int statusCode, string description);
        void J(string connId, int errorCode, string description);
        void Es(string message);
        void E(string connId, byte[] text, string remoteHost, string remotePort, string message, bool[] done);
        void EJ(string connId, string message);
    }
}

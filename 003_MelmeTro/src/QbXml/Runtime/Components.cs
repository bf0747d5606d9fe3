using System;
using System.ComponentModel;
using System.Drawing.Design;

namespace QbXml.Transactions
{
    /// <summary>
    /// Base of the HTTPS component (EHTTPS): the settings its callers reach through it go to the
    /// HTTP client the component owns, which registers itself here when it is created.
    /// </summary>
    internal abstract class HttpsComponentBase
    {
        internal HttpDownloader Downloader;

        /// <summary>Reads or writes a client setting ("Name" or "Name=Value").</summary>
        public string mO(string setting) { return Downloader.Config(setting); }
        /// <summary>Posts the body to the URL.</summary>
        public void ms(string url) { Downloader.Post(url); }
        public void mK(string contentType) { Downloader.SetContentType(contentType); }
        public void mA(int seconds) { Downloader.Nv(seconds); }
        public void mE(int firewallType) { Downloader.GetFirewall().SetTunnelType(firewallType); }
        public void mN(string firewallHost) { Downloader.GetFirewall().SetHost(firewallHost); }
        public void mi(int firewallPort) { Downloader.GetFirewall().SetPort(firewallPort); }
        /// <summary>Takes the proxy from the system settings.</summary>
        public void Px() { Downloader.SetProxyFromUrl(""); }
        public void mh(string proxyServer) { Downloader.GetProxy().SetServer(proxyServer); }
        public void mu(int proxyPort) { Downloader.GetProxy().SetPort(proxyPort); }
        public void mt(string proxyUser) { Downloader.GetProxy().SetUser(proxyUser); }
        public void mP(string proxyPassword) { Downloader.GetProxy().SetPassword(proxyPassword); }
        public void mf(int proxyAuthScheme) { Downloader.GetProxy().SetAuthScheme(proxyAuthScheme); }
        public void mm(int proxySsl) { Downloader.GetProxy().SetSsl(proxySsl); }
    }

    /// <summary>
    /// Contract of the QuickBooks request processors (modern and legacy).
    /// </summary>
    internal interface IRequestProcessor
    {
        void ResetErrorCode();
        void SendRequest(string applicationId, string applicationName);
        string ReadResponse(string connectionId, int connMode);
        string InvokeWithArgs(string connectionID, string request);
        void SubmitRequest(string connectionID);
        void CloseProcessor();
        string GetResponse(string connectionID);
        short GetStatus();
        short GetMajorVersion();
        string GetTextLines(string value);
        void SetAuthFlags(int value);
        void SetReadOnly(bool value);
        void SetUnattendedMode(int value);
        void SetPersonalDataPref(int value);
        int GetLastErrorCode();
    }

    /// <summary>
    /// Design-time editor of the provider's About property: shows no dialog, keeps the value.
    /// </summary>
    public class ValueEditorBase : UITypeEditor
    {
        public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
        {
            return UITypeEditorEditStyle.None;
        }

        protected object P(int index, ITypeDescriptorContext context, IServiceProvider provider, object value)
        {
            return value;
        }
    }

    internal enum CertStoreTypes
    {
        cstUser = 0,
        cstMachine = 1,
        cstPFXFile = 2,
        cstPFXBlob = 3
    }
}

namespace nsoftware.InQB
{
    /// <summary>
    /// Authentication of a connector user: none or HTTP basic.
    /// </summary>
    internal enum AuthModes
    {
        amNone = 0,
        amBasic = 1
    }

    /// <summary>
    /// Design-time editor of the connector's About property: shows no dialog, keeps the value.
    /// </summary>
    internal class AboutQbconnectorTypeEditor : System.Drawing.Design.UITypeEditor
    {
        public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context)
        {
            return System.Drawing.Design.UITypeEditorEditStyle.None;
        }
    }
}

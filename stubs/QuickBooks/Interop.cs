// Stands in for QuickBooks and its SDK's request processor: the COM interop types (the qbXML request processor
// coclasses, their interfaces and preference objects) under the member names 003_MelmeTro calls them by. There is
// no COM here; the classes are made with `new` and pass every call to the plain QuickBooks in Session.cs.

using QbDesktop;

namespace QbXml.Transactions
{
    /// <summary>How a session opens the company file: single-user, multi-user or either.</summary>
    public enum ResponseMode
    {
        cmCreate,
        cmJoin,
        cmDoNotCare
    }

    /// <summary>Whether the application must be allowed to run while no one is logged on to QuickBooks.</summary>
    public enum UnattendedModePref
    {
        UMP_REQUIRED,
        UMP_OPTIONAL
    }

    /// <summary>Whether the application asks for access to personal data (such as social security numbers).</summary>
    public enum PersonalDataPref
    {
        PD_PREF_UMP_REQUIRED,
        PD_PREF_UMP_OPTIONAL,
        PD_PREF_UMP_NONE
    }

    /// <summary>
    /// The request processor: E(appId, appName) opens the connection, N(file, mode) begins a session and gives
    /// its ticket, K(ticket, xml) answers a qbXML request, K(ticket) ends the session, K() closes the connection,
    /// E(ticket) names the company file, N(ticket) lists the qbXML versions, E()/N() give the major/minor version.
    /// </summary>
    public interface IRequestProcessorCom
    {
        void E(string applicationId, string applicationName);
        string N(string companyFile, ResponseMode mode);
        string K(string ticket, string request);
        void K(string ticket);
        void K();
        string E(string ticket);
        string[] N(string ticket);
        short E();
        short N();
    }

    /// <summary>The newer request processor; the same calls as <see cref="IRequestProcessorCom"/>.</summary>
    public interface IRequestProcessorCom2
    {
        void E(string applicationId, string applicationName);
        string N(string companyFile, ResponseMode mode);
        string K(string ticket, string request);
        void K(string ticket);
        void K();
        string E(string ticket);
        string[] N(string ticket);
        short E();
        short N();
    }

    /// <summary>Gives the connection preferences of a request processor.</summary>
    public interface IPreferencesProcessor
    {
        IPreferencesHolder P();
    }

    /// <summary>The connection preferences.</summary>
    public interface IPreferencesHolder
    {
    }

    /// <summary>Sets the connection preferences before the connection opens.</summary>
    public interface IPreferencesWriter
    {
        void P(int authFlags);
        void N(bool readOnly);
        void w(UnattendedModePref value);
        void f(PersonalDataPref value);
    }

    /// <summary>The request processor for qbXML 3.0 and later.</summary>
    public class ComRequestProcessor : IRequestProcessorCom2, IPreferencesProcessor
    {
        private readonly Session session = new Session();
        private readonly Preferences preferences = new Preferences();

        public IPreferencesHolder P() { return preferences; }

        public void E(string applicationId, string applicationName) { session.OpenConnection(applicationName, preferences.ReadOnly); }
        public string N(string companyFile, ResponseMode mode) { return session.BeginSession(companyFile); }
        public string K(string ticket, string request) { return session.ProcessRequest(ticket, request); }
        public void K(string ticket) { session.EndSession(ticket); }
        public void K() { session.CloseConnection(); }
        public string E(string ticket) { return session.CompanyFileName(ticket); }
        public string[] N(string ticket) { return session.QbXmlVersions(ticket); }
        public short E() { return Session.MajorVersion; }
        public short N() { return Session.MinorVersion; }
    }

    /// <summary>The request processor for qbXML versions before 3.0.</summary>
    public class ComProcessorFactory : IRequestProcessorCom
    {
        private readonly Session session = new Session();

        public void E(string applicationId, string applicationName) { session.OpenConnection(applicationName, false); }
        public string N(string companyFile, ResponseMode mode) { return session.BeginSession(companyFile); }
        public string K(string ticket, string request) { return session.ProcessRequest(ticket, request); }
        public void K(string ticket) { session.EndSession(ticket); }
        public void K() { session.CloseConnection(); }
        public string E(string ticket) { return session.CompanyFileName(ticket); }
        public string[] N(string ticket) { return session.QbXmlVersions(ticket); }
        public short E() { return Session.MajorVersion; }
        public short N() { return Session.MinorVersion; }
    }

    internal sealed class Preferences : IPreferencesHolder, IPreferencesWriter
    {
        internal int AuthFlags;
        internal bool ReadOnly;
        internal UnattendedModePref UnattendedMode = UnattendedModePref.UMP_REQUIRED;
        internal PersonalDataPref PersonalData = PersonalDataPref.PD_PREF_UMP_OPTIONAL;

        public void P(int authFlags) { AuthFlags = authFlags; }
        public void N(bool readOnly) { ReadOnly = readOnly; }
        public void w(UnattendedModePref value) { UnattendedMode = value; }
        public void f(PersonalDataPref value) { PersonalData = value; }
    }
}

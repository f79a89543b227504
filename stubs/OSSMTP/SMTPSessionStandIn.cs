// Stands in for the SMTP component's COM object (coclass SMTPSessionClass) on its event side: a
// connection-point container (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)
// with the one connection point for the source interface __SMTPSession. It raises the events on
// the sinks advised to it. Sending mail and saving messages are not stood in for.
namespace OSSMTP
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    public sealed class SMTPSessionStandIn : IConnectionPointContainer, IConnectionPoint
    {
        // COM's CONNECT_E_NOCONNECTION: no such connection point, or no sink with that cookie.
        private const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);

        // Advised sinks by cookie; cookies start at 1, in the order of Advise.
        private readonly SortedDictionary<int, __SMTPSession> m_Sinks = new SortedDictionary<int, __SMTPSession>();
        private int m_LastCookie;

        /// <summary>
        /// Number of sinks advised now.
        /// </summary>
        public int Connections
        {
            get { return m_Sinks.Count; }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(__SMTPSession).GUID)
            {
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            }
            ppCP = this;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            pIID = typeof(__SMTPSession).GUID;
        }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
        {
            ppCPC = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            // A sink that lacks the source interface fails here, as COM's query for it would.
            __SMTPSession sink = (__SMTPSession)pUnkSink;
            pdwCookie = ++m_LastCookie;
            m_Sinks.Add(pdwCookie, sink);
        }

        public void Unadvise(int dwCookie)
        {
            if (!m_Sinks.Remove(dwCookie))
            {
                throw new COMException("No sink with cookie " + dwCookie, CONNECT_E_NOCONNECTION);
            }
        }

        public void EnumConnections(out IEnumConnections ppEnum)
        {
            throw new NotImplementedException();
        }

        // Each event goes to every sink advised when it is raised.
        public void ConnectSMTP()
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.ConnectSMTP();
        }

        public void SendSMTP()
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.SendSMTP();
        }

        public void CloseSMTP()
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.CloseSMTP();
        }

        public void StatusChanged(string status)
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.StatusChanged(status);
        }

        /// <summary>
        /// Returns the description as the sinks left it.
        /// </summary>
        public string ErrorSMTP(short number, string description)
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.ErrorSMTP(number, ref description);
            return description;
        }

        public void MessageSaved()
        {
            foreach (__SMTPSession sink in new List<__SMTPSession>(m_Sinks.Values)) sink.MessageSaved();
        }
    }
}

/*
 * Receives the manager's error, attach and detach callbacks through _IJalvavanManagerEvents and
 * passes each one to the matching delegate field. A callback whose field is null is dropped. The
 * IJalvavan device and the other arguments pass through unchanged.
 */
using System.Runtime.InteropServices;
namespace JALVAVAN
{
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanManagerEvents_SinkHelper : _IJalvavanManagerEvents
    {
        internal _IJalvavanManagerEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
            m_OnAttachDelegate = null;
        }

        public void OnError(IJalvavan Device, string Description, int SCODE)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(Device, Description, SCODE);
        }

        public void OnDetach(IJalvavan Device)
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate(Device);
        }

        public void OnAttach(IJalvavan Device)
        {
            if (m_OnAttachDelegate != null)
                m_OnAttachDelegate(Device);
        }

        public _IJalvavanManagerEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanManagerEvents_OnDetachEventHandler m_OnDetachDelegate;

        public _IJalvavanManagerEvents_OnAttachEventHandler m_OnAttachDelegate;

        /// <summary>
        /// Stays zero until a connection point's Advise writes it through its out parameter. The
        /// event providers in this document keep their sinks' cookies this way and pass them back
        /// to Unadvise.
        /// </summary>
        public int m_dwCookie;
    }
}

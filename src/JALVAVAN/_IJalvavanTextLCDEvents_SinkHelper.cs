/*
 * Relays each text display callback to the delegate held in the matching public field, and a
 * callback whose delegate is null does nothing.
 */
using System.Runtime.InteropServices;
namespace JALVAVAN
{
    /// <summary>
    /// Only error and detach are forwarded here; the text display sink has no data-change
    /// callbacks.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanTextLCDEvents_SinkHelper : _IJalvavanTextLCDEvents
    {
        internal _IJalvavanTextLCDEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }

        /// <summary>
        /// The description and SCODE pass through unchanged; no exception is built from the code.
        /// </summary>
        public void OnError(string Description, int SCODE)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(Description, SCODE);
        }

        public void OnDetach()
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate();
        }

        public _IJalvavanTextLCDEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanTextLCDEvents_OnDetachEventHandler m_OnDetachDelegate;

        /// <summary>
        /// Zero until a connection cookie is stored; that value identifies this sink when it is
        /// disconnected.
        /// </summary>
        public int m_dwCookie;
    }
}

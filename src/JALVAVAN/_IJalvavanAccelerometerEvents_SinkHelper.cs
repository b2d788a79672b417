/*
 * Receives the accelerometer's event calls as a COM sink and passes each one to the matching
 * delegate field, skipping any whose delegate is unset, so a sink with only one delegate assigned
 * ignores the other events.
 */
using System.Runtime.InteropServices;
namespace JALVAVAN
{
    /// <summary>
    /// Per-device sink: unlike the manager sink, these callbacks carry no IJalvavan argument, so
    /// each sink instance serves one device object.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanAccelerometerEvents_SinkHelper : _IJalvavanAccelerometerEvents
    {
        internal _IJalvavanAccelerometerEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnAccelerationChangeDelegate = null;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }

        public void OnAccelerationChange(int Index, double Acceleration)
        {
            if (m_OnAccelerationChangeDelegate != null)
                m_OnAccelerationChangeDelegate(Index, Acceleration);
        }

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

        public _IJalvavanAccelerometerEvents_OnAccelerationChangeEventHandler m_OnAccelerationChangeDelegate;

        public _IJalvavanAccelerometerEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanAccelerometerEvents_OnDetachEventHandler m_OnDetachDelegate;

        /// <summary>
        /// The cookie starts at 0 and is a public field, so it can be passed as the out argument of
        /// Advise and handed back to Unadvise.
        /// </summary>
        public int m_dwCookie;
    }
}

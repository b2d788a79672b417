using System.Runtime.InteropServices;
namespace JALVAVAN
{
    /// <summary>
    /// Receives COM connection-point callbacks for the manager's events; ClassInterfaceType.None
    /// exposes only the implemented event interface to COM, with no generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanManagerEvents_SinkHelper : _IJalvavanManagerEvents
    {
        internal _IJalvavanManagerEvents_SinkHelper()
        {
            // All fields start cleared, so the sink forwards nothing until a handler is assigned.
            m_dwCookie = 0;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
            m_OnAttachDelegate = null;
        }

        public void OnError(IJalvavan a, string b, int c)
        {
            // Every callback checks for null first, so an event with no handler set is dropped
            // silently instead of throwing back into the COM caller.
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(a, b, c);
        }

        public void OnDetach(IJalvavan a)
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate(a);
        }

        public void OnAttach(IJalvavan a)
        {
            if (m_OnAttachDelegate != null)
                m_OnAttachDelegate(a);
        }

        public _IJalvavanManagerEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanManagerEvents_OnDetachEventHandler m_OnDetachDelegate;

        public _IJalvavanManagerEvents_OnAttachEventHandler m_OnAttachDelegate;

        /// <summary>
        /// Holds the connection-point cookie; zero means no connection has been recorded yet, and
        /// the same value is needed to disconnect this sink later.
        /// </summary>
        public int m_dwCookie;
    }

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

        /// <summary>
        /// The int and double are passed on unchanged, with no range check or conversion here.
        /// </summary>
        public void OnAccelerationChange(int a, double b)
        {
            if (m_OnAccelerationChangeDelegate != null)
                m_OnAccelerationChangeDelegate(a, b);
        }

        public void OnError(string a, int b)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(a, b);
        }

        public void OnDetach()
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate();
        }

        public _IJalvavanAccelerometerEvents_OnAccelerationChangeEventHandler m_OnAccelerationChangeDelegate;

        public _IJalvavanAccelerometerEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanAccelerometerEvents_OnDetachEventHandler m_OnDetachDelegate;

        public int m_dwCookie;
    }

    /// <summary>
    /// Humidity and temperature arrive as integers and are forwarded as they are, with no scaling
    /// applied in this class.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanHumiditySensorEvents_SinkHelper : _IJalvavanHumiditySensorEvents
    {
        internal _IJalvavanHumiditySensorEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnHumidityChangeDelegate = null;
            m_OnTemperatureChangeDelegate = null;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }

        public void OnHumidityChange(int a)
        {
            if (m_OnHumidityChangeDelegate != null)
                m_OnHumidityChangeDelegate(a);
        }

        public void OnTemperatureChange(int a)
        {
            if (m_OnTemperatureChangeDelegate != null)
                m_OnTemperatureChangeDelegate(a);
        }

        public void OnError(string a, int b)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(a, b);
        }

        public void OnDetach()
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate();
        }

        public _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler m_OnHumidityChangeDelegate;

        public _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler m_OnTemperatureChangeDelegate;

        public _IJalvavanHumiditySensorEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanHumiditySensorEvents_OnDetachEventHandler m_OnDetachDelegate;

        public int m_dwCookie;
    }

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

        public void OnError(string a, int b)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(a, b);
        }

        public void OnDetach()
        {
            if (m_OnDetachDelegate != null)
                m_OnDetachDelegate();
        }

        public _IJalvavanTextLCDEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanTextLCDEvents_OnDetachEventHandler m_OnDetachDelegate;

        public int m_dwCookie;
    }
}

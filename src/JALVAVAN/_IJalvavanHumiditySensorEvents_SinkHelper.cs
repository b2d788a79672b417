/*
 * Receives the humidity sensor's COM callbacks and passes each one to the managed delegate stored
 * in its field, if any. Unlike the stepper and temperature events, neither change callback carries
 * an Index, so the handlers get only the value.
 */
using System.Runtime.InteropServices;
namespace JALVAVAN
{
    /// <summary>
    /// Humidity and temperature arrive as integers and are forwarded as they are, with no scaling
    /// applied in this class.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanHumiditySensorEvents_SinkHelper : _IJalvavanHumiditySensorEvents
    {
        internal _IJalvavanHumiditySensorEvents_SinkHelper()
        {
            // All four delegates start null, so a callback arriving before a field is set does
            // nothing.
            m_dwCookie = 0;
            m_OnHumidityChangeDelegate = null;
            m_OnTemperatureChangeDelegate = null;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }

        public void OnHumidityChange(int Humidity)
        {
            if (m_OnHumidityChangeDelegate != null)
                m_OnHumidityChangeDelegate(Humidity);
        }

        /// <summary>
        /// Temperature is an int here, not the float used by the temperature sensor's event.
        /// </summary>
        public void OnTemperatureChange(int Temperature)
        {
            if (m_OnTemperatureChangeDelegate != null)
                m_OnTemperatureChangeDelegate(Temperature);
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

        public _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler m_OnHumidityChangeDelegate;

        public _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler m_OnTemperatureChangeDelegate;

        public _IJalvavanHumiditySensorEvents_OnErrorEventHandler m_OnErrorDelegate;

        public _IJalvavanHumiditySensorEvents_OnDetachEventHandler m_OnDetachDelegate;

        /// <summary>
        /// Public so it can be passed as the out argument of an Advise call.
        /// </summary>
        public int m_dwCookie;
    }
}

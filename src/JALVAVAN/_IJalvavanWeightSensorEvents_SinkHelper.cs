/*
 * Receives weight-change, error and detach callbacks through _IJalvavanWeightSensorEvents and
 * forwards each one to the matching delegate field, or drops it when that field is null. The
 * weight arrives as a double with no index and passes through unchanged.
 */
using System.Runtime.InteropServices;

namespace JALVAVAN;

[ClassInterface(ClassInterfaceType.None)]
internal sealed class _IJalvavanWeightSensorEvents_SinkHelper : _IJalvavanWeightSensorEvents {
    public void OnWeightChange(double Weight) {
        if (m_OnWeightChangeDelegate != null) {
            m_OnWeightChangeDelegate(Weight);
        }
    }

    public void OnError(string Description, int SCODE) {
        if (m_OnErrorDelegate != null) {
            m_OnErrorDelegate(Description, SCODE);
        }
    }

    public void OnDetach() {
        if (m_OnDetachDelegate != null) {
            m_OnDetachDelegate();
        }
    }

    internal _IJalvavanWeightSensorEvents_SinkHelper() {
        m_dwCookie = 0;
        m_OnWeightChangeDelegate = null;
        m_OnErrorDelegate = null;
        m_OnDetachDelegate = null;
    }

    public _IJalvavanWeightSensorEvents_OnWeightChangeEventHandler m_OnWeightChangeDelegate;
    public _IJalvavanWeightSensorEvents_OnErrorEventHandler m_OnErrorDelegate;
    public _IJalvavanWeightSensorEvents_OnDetachEventHandler m_OnDetachDelegate;
    /// <summary>
    /// Zero until Advise writes the connection cookie here. Unadvise needs that same value later.
    /// </summary>
    public int m_dwCookie;
}

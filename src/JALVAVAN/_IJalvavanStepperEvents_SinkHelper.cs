/*
 * Relays stepper notifications from the event interface to the delegate stored for each kind:
 * torque, position, input, error or detach. The cookie and delegate fields are public, so the code
 * that connects the sink sets them directly, and each notification kind is handled independently
 * of the others.
 */
using System.Runtime.InteropServices;

namespace JALVAVAN;

/// <summary>
/// Same forwarding pattern as the weight sensor sink; a null delegate drops the event.
/// </summary>
[ClassInterface(ClassInterfaceType.None)]
internal sealed class _IJalvavanStepperEvents_SinkHelper : _IJalvavanStepperEvents {
    public void OnTorqueChange(int Index, int Torque) {
        if (m_OnTorqueChangeDelegate != null) {
            m_OnTorqueChangeDelegate(Index, Torque);
        }
    }

    /// <summary>
    /// The position arrives as a double, while torque is an int, so the two handlers have different
    /// signatures.
    /// </summary>
    public void OnPositionChange(int Index, double Position) {
        if (m_OnPositionChangeDelegate != null) {
            m_OnPositionChangeDelegate(Index, Position);
        }
    }

    public void OnInputChange(int Index, bool NewState) {
        if (m_OnInputChangeDelegate != null) {
            m_OnInputChangeDelegate(Index, NewState);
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

    /// <summary>
    /// The constructor clears every handler and the cookie, so nothing is forwarded until a handler
    /// is assigned.
    /// </summary>
    internal _IJalvavanStepperEvents_SinkHelper() {
        m_dwCookie = 0;
        m_OnTorqueChangeDelegate = null;
        m_OnPositionChangeDelegate = null;
        m_OnInputChangeDelegate = null;
        m_OnErrorDelegate = null;
        m_OnDetachDelegate = null;
    }

    /// <summary>
    /// These are plain fields, not events, so assigning one replaces the stored handler instead of
    /// adding another.
    /// </summary>
    public _IJalvavanStepperEvents_OnTorqueChangeEventHandler m_OnTorqueChangeDelegate;
    public _IJalvavanStepperEvents_OnPositionChangeEventHandler m_OnPositionChangeDelegate;
    public _IJalvavanStepperEvents_OnInputChangeEventHandler m_OnInputChangeDelegate;
    public _IJalvavanStepperEvents_OnErrorEventHandler m_OnErrorDelegate;
    public _IJalvavanStepperEvents_OnDetachEventHandler m_OnDetachDelegate;
    /// <summary>
    /// Holds the advise cookie for this connection, zero until advised.
    /// </summary>
    public int m_dwCookie;
}

/*
 * Sinks the interface kit's four COM events and forwards each one to its delegate field when that
 * field is set. An unset field makes the event a no-op for this sink, so one sink can carry a
 * single handler.
 */
using System;
using System.Security;
using System.Runtime.InteropServices;


namespace JALVAVAN
{
  /// <summary>
  /// DispatchInterface _IJalvavanInterfaceKitEvents
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed class _IJalvavanInterfaceKitEvents_SinkHelper : _IJalvavanInterfaceKitEvents
  {
    internal _IJalvavanInterfaceKitEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnSensorChangeDelegate = null;
      m_OnInputChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    /// <summary>
    /// The cookie is public so an out argument can fill it, and the constructor starts it at 0.
    /// </summary>
    public int m_dwCookie;
    #region IJalvavanInterfaceKitEvents Members

    public _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler m_OnSensorChangeDelegate;
    /// <summary>
    /// Passes the sensor index and its reported value on unchanged, with no range check here.
    /// </summary>
    public void OnSensorChange(int index, int SensorValue)
    {
      if (m_OnSensorChangeDelegate != null)
      {
        m_OnSensorChangeDelegate(index, SensorValue);
      }
    }

    public _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler m_OnInputChangeDelegate;
    public void OnInputChange(int index, bool InputState)
    {
      if (m_OnInputChangeDelegate != null)
      {
        m_OnInputChangeDelegate(index, InputState);
      }
    }

    public _IJalvavanInterfaceKitEvents_OnErrorEventHandler m_OnErrorDelegate;
    /// <summary>
    /// The parameter names differ from other event interfaces, but the order is the same: the
    /// description comes first, then the code.
    /// </summary>
    public void OnError(String message, int code)
    {
      if (m_OnErrorDelegate != null)
      {
        m_OnErrorDelegate(message, code);
      }
    }

    public _IJalvavanInterfaceKitEvents_OnDetachEventHandler m_OnDetachDelegate;
    public void OnDetach()
    {
      if (m_OnDetachDelegate != null)
      {
        m_OnDetachDelegate();
      }
    }

    #endregion
  }
}

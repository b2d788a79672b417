/*
 * Receives temperature-change, error and detach callbacks through
 * _IJalvavanTemperatureSensorEvents and forwards each to its own delegate field. A callback
 * arriving while that field is null is dropped. m_dwCookie starts at zero and holds the number
 * from Advise that Unadvise later needs.
 */
using System;
using System.Security;
using System.Runtime.InteropServices;


namespace JALVAVAN
{
  /// <summary>
  /// DispatchInterface _IJalvavanTemperatureSensorEvents
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed class _IJalvavanTemperatureSensorEvents_SinkHelper : _IJalvavanTemperatureSensorEvents
  {
    internal _IJalvavanTemperatureSensorEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnTemperatureChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    public int m_dwCookie;
    #region IJalvavanTemperatureSensorEvents Members

    public _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler m_OnTemperatureChangeDelegate;
    /// <summary>
    /// The float Value and the index reach the handler unchanged. No unit conversion or range check
    /// happens here.
    /// </summary>
    public void OnTemperatureChange(int index, float Value)
    {
      if (m_OnTemperatureChangeDelegate != null)
      {
        m_OnTemperatureChangeDelegate(index, Value);
      }
    }

    public _IJalvavanTemperatureSensorEvents_OnErrorEventHandler m_OnErrorDelegate;
    public void OnError(String message, int code)
    {
      if (m_OnErrorDelegate != null)
      {
        m_OnErrorDelegate(message, code);
      }
    }

    public _IJalvavanTemperatureSensorEvents_OnDetachEventHandler m_OnDetachDelegate;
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

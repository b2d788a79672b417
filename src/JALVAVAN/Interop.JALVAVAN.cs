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
    /// <summary>
    /// Starts with a cookie of 0 and no handlers, so a COM event that arrives before any handler is
    /// attached is dropped rather than raised.
    /// </summary>
    internal _IJalvavanTemperatureSensorEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnTemperatureChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    /// <summary>
    /// Holds the connection cookie for this sink. It stays 0 until the owner stores the value
    /// returned on subscription, and that value is needed to unsubscribe.
    /// </summary>
    public int m_dwCookie;
    #region IJalvavanTemperatureSensorEvents Members

    public _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler m_OnTemperatureChangeDelegate;
    public void OnTemperatureChange(int index, float Value)
    {
      // Each callback checks for a null delegate, so an event with no registered handler is
      // ignored and raises no NullReferenceException back into the native caller.
      if (m_OnTemperatureChangeDelegate != null)
      {
        // The index and value pass through unchanged; no range or unit conversion is applied here.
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

    /// <summary>
    /// Handlers are public fields, not events, so assigning one replaces any handler already stored
    /// instead of adding to it.
    /// </summary>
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
  /// <summary>
  /// DispatchInterface _IJalvavanInterfaceKitEvents
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed class _IJalvavanInterfaceKitEvents_SinkHelper : _IJalvavanInterfaceKitEvents
  {
    /// <summary>
    /// Each handler slot is independent. Clearing one, for example the sensor handler, does not
    /// stop input, error or detach notifications.
    /// </summary>
    internal _IJalvavanInterfaceKitEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnSensorChangeDelegate = null;
      m_OnInputChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    public int m_dwCookie;
    #region IJalvavanInterfaceKitEvents Members

    public _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler m_OnSensorChangeDelegate;
    /// <summary>
    /// The sensor reading is an int and is passed through as given. Any scaling is left to the
    /// handler.
    /// </summary>
    public void OnSensorChange(int index, int SensorValue)
    {
      if (m_OnSensorChangeDelegate != null)
      {
        m_OnSensorChangeDelegate(index, SensorValue);
      }
    }

    public _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler m_OnInputChangeDelegate;
    /// <summary>
    /// The input state is passed as a managed bool exactly as received, together with its channel
    /// index.
    /// </summary>
    public void OnInputChange(int index, bool InputState)
    {
      if (m_OnInputChangeDelegate != null)
      {
        m_OnInputChangeDelegate(index, InputState);
      }
    }

    public _IJalvavanInterfaceKitEvents_OnErrorEventHandler m_OnErrorDelegate;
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
  /// <summary>
  /// DispatchInterface _IJalvavanPowerEvents
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed class _IJalvavanPowerEvents_SinkHelper : _IJalvavanPowerEvents
  {
    internal _IJalvavanPowerEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnCurrentChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    public int m_dwCookie;
    #region IJalvavanPowerEvents Members

    public _IJalvavanPowerEvents_OnCurrentChangeEventHandler m_OnCurrentChangeDelegate;
    /// <summary>
    /// The current is forwarded as the raw int supplied by the native component.
    /// </summary>
    public void OnCurrentChange(int index, int Current)
    {
      if (m_OnCurrentChangeDelegate != null)
      {
        m_OnCurrentChangeDelegate(index, Current);
      }
    }

    public _IJalvavanPowerEvents_OnErrorEventHandler m_OnErrorDelegate;
    public void OnError(String message, int code)
    {
      if (m_OnErrorDelegate != null)
      {
        m_OnErrorDelegate(message, code);
      }
    }

    public _IJalvavanPowerEvents_OnDetachEventHandler m_OnDetachDelegate;
    /// <summary>
    /// Detach carries no arguments, so a handler that needs to know which device was removed must
    /// keep that reference itself.
    /// </summary>
    public void OnDetach()
    {
      if (m_OnDetachDelegate != null)
      {
        m_OnDetachDelegate();
      }
    }

    #endregion
  }
  /// <summary>
  /// DispatchInterface _IJalvavanAdvancedServoEvents
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  internal sealed class _IJalvavanAdvancedServoEvents_SinkHelper : _IJalvavanAdvancedServoEvents
  {
    internal _IJalvavanAdvancedServoEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnPositionChangeDelegate = null;
      m_OnErrorDelegate = null;
      m_OnDetachDelegate = null;
    }
    public int m_dwCookie;
    #region IJalvavanAdvancedServoEvents Members

    public _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler m_OnPositionChangeDelegate;
    /// <summary>
    /// The servo position is a float, like the temperature value, and reaches the handler without
    /// rounding.
    /// </summary>
    public void OnPositionChange(int index, float Value)
    {
      if (m_OnPositionChangeDelegate != null)
      {
        m_OnPositionChangeDelegate(index, Value);
      }
    }

    public _IJalvavanAdvancedServoEvents_OnErrorEventHandler m_OnErrorDelegate;
    public void OnError(String message, int code)
    {
      if (m_OnErrorDelegate != null)
      {
        m_OnErrorDelegate(message, code);
      }
    }

    public _IJalvavanAdvancedServoEvents_OnDetachEventHandler m_OnDetachDelegate;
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

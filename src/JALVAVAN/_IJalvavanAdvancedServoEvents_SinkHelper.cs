/*
 * A sink object that receives the advanced servo's COM callbacks and forwards each one to the
 * delegate stored in its matching field. The event provider creates one sink per handler, sets a
 * single delegate and the cookie, and later matches on both to unadvise.
 */
using System;
using System.Security;
using System.Runtime.InteropServices;


namespace JALVAVAN
{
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
    /// <summary>
    /// Filled by the provider's Advise call through an out argument, then passed back to Unadvise.
    /// </summary>
    public int m_dwCookie;
    #region IJalvavanAdvancedServoEvents Members

    public _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler m_OnPositionChangeDelegate;
    /// <summary>
    /// The servo position is a float, like the temperature value, and reaches the handler without
    /// rounding.
    /// </summary>
    public void OnPositionChange(int index, float Value)
    {
      // Sinks made for another event leave this field null, so this callback is ignored on them.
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

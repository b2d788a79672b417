/*
 * Forwards the current-change, error and detach callbacks of _IJalvavanPowerEvents, each to the
 * delegate stored beside its method. A callback whose delegate is null is skipped. m_dwCookie
 * keeps the number that Advise hands back, for the later Unadvise.
 */
using System;
using System.Security;
using System.Runtime.InteropServices;


namespace JALVAVAN
{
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
    /// index and Current pass through unchanged, with no range or unit check.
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

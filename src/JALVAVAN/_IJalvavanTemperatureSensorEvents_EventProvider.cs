/*
 * Routes the temperature-sensor events from a COM connection point to .NET handlers. The
 * constructor only stores the container. The first add looks up the connection point through Init,
 * and every add advises a new sink helper and records it with its cookie. Removes search the
 * helper list for an equal delegate in the slot for their event, unadvise that one helper, and
 * release the point when the list had only that helper. Finalize, which Dispose calls, unadvises
 * whatever is left. Every member that touches the shared fields does so under lock(this).
 */
namespace JALVAVAN
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	internal sealed partial class _IJalvavanTemperatureSensorEvents_EventProvider : _IJalvavanTemperatureSensorEvents_Event, IDisposable
	{
		/// <summary>
		/// Assigned only in the constructor, and used only by Init.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds the advised helpers in the order they were added, whatever event each serves. It
		/// is null while no connection is held.
		/// </summary>
		private ArrayList  m_aEventSinkHelpers;
		/// <summary>
		/// Null until the first add, and again after the last helper leaves or after cleanup.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Asks the container for the connection point matching the IID below and makes a new empty
		/// list. If the lookup throws, the point stays null and a later add tries again.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			Guid tmpIID = new Guid(new byte[] { 
				0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 
				0x20, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x10
			 } );
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Makes a new helper for each call, so each handler added needs its own remove.
		/// </summary>
		public void add_OnTemperatureChange(_IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = new _IJalvavanTemperatureSensorEvents_SinkHelper();
    			// Advise fills the helper's cookie field through its out parameter. An exception
    			// here leaves the list as it was.
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnTemperatureChangeDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Looks only at helpers whose OnTemperatureChange delegate is set, and removes the first
		/// one equal to h. Delegate.Equals compares target and method. If h was never added, or
		/// nothing is connected, no state changes.
		/// </summary>
		public void remove_OnTemperatureChange(_IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					// Read before RemoveAt, the count shows whether this helper was the only one.
					// With four helpers, the point stays connected after the removal; with one, it
					// is released.
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = (_IJalvavanTemperatureSensorEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnTemperatureChangeDelegate != null && tmpSinkHelper.m_OnTemperatureChangeDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// Returns to the unconnected state so that a later add goes
								// through Init.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
            }
        }

		/// <summary>
		/// Same flow as add_OnTemperatureChange, with the handler in the OnError slot only.
		/// </summary>
		public void add_OnError(_IJalvavanTemperatureSensorEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = new _IJalvavanTemperatureSensorEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnErrorDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Same search, comparing OnError delegates; the first equal helper is removed.
		/// </summary>
		public void remove_OnError(_IJalvavanTemperatureSensorEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = (_IJalvavanTemperatureSensorEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnErrorDelegate != null && tmpSinkHelper.m_OnErrorDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
            }
        }

		/// <summary>
		/// Same flow again, with the handler in the OnDetach slot only.
		/// </summary>
		public void add_OnDetach(_IJalvavanTemperatureSensorEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = new _IJalvavanTemperatureSensorEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnDetachDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Same search on OnDetach delegates, with the same release when one helper was left.
		/// </summary>
		public void remove_OnDetach(_IJalvavanTemperatureSensorEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper = (_IJalvavanTemperatureSensorEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnDetachDelegate != null && tmpSinkHelper.m_OnDetachDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
            }
        }

		/// <summary>
		/// The events of the _Event interface, each forwarded to its add_ and remove_ method above.
		/// </summary>
		event _IJalvavanTemperatureSensorEvents_OnDetachEventHandler _IJalvavanTemperatureSensorEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanTemperatureSensorEvents_OnErrorEventHandler _IJalvavanTemperatureSensorEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		event _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler _IJalvavanTemperatureSensorEvents_Event.OnTemperatureChange { add { add_OnTemperatureChange(value); } remove { remove_OnTemperatureChange(value); } }

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize()
		{
            // The lock stops an add or remove from changing the list during the foreach below.
            lock(this)
            {
				try
				{
					if(m_ConnectionPoint != null)
					{
						// Each remaining cookie is unadvised before the point is released, so
						// helpers for every event are disconnected.
						foreach(_IJalvavanTemperatureSensorEvents_SinkHelper tmpSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
				}
				catch(Exception)
				{
				}
            }
		}
#pragma warning restore 465

		/// <summary>
		/// Does not connect; the first add does. A cast to UCOMIConnectionPointContainer that fails
		/// throws InvalidCastException here.
		/// </summary>
		public _IJalvavanTemperatureSensorEvents_EventProvider(Object objectContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objectContainer;
		}

		public void Dispose()
		{
			// Repeated Dispose calls are harmless, because Finalize returns at once when the
			// connection point is null.
			Finalize();
			// Tells the runtime not to run a finalizer for this object after the cleanup above.
			GC.SuppressFinalize(this);
		}
	}
}

/*
 * Bridges .NET event subscriptions for the interface-kit events to COM connection-point callbacks.
 * Each explicit event accessor forwards to an add_ or remove_ method. An add looks up one
 * connection point on the container given to the constructor the first time it is needed, advises
 * a new sink helper that holds just that handler, and keeps the helper in a list. A remove finds
 * the first helper holding an equal delegate, unadvises its cookie, and drops the connection point
 * when that helper was the last one. Adds, removes and Finalize all work on the same two fields
 * under lock(this).
 */
namespace JALVAVAN
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	internal sealed partial class _IJalvavanInterfaceKitEvents_EventProvider : _IJalvavanInterfaceKitEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor. Init asks it for the connection point whenever that point
		/// is null.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Sink helpers that are currently advised, one per added handler, in the order they were
		/// added. It is null until the first add, and null again after the last remove or after
		/// Finalize.
		/// </summary>
		private ArrayList  m_aEventSinkHelpers;
		/// <summary>
		/// Null means not connected. The add methods test it to decide whether to call Init, and
		/// the remove methods and Finalize test it to skip their work.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for the events interface named by the 16-byte IID below,
		/// then starts an empty helper list. The point is stored only after FindConnectionPoint
		/// returns, so if that call throws, both fields stay as they were and the next add tries
		/// again.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			Guid tmpIID = new Guid(new byte[] { 
				0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 
				0x20, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x03
			 } );
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Each call makes its own sink helper and calls Advise once. Adding the same handler twice
		/// therefore gives two connections with two cookies, and each remove takes away one of
		/// them.
		/// </summary>
		public void add_OnSensorChange(_IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler h)
		{
            lock(this)
            {
				// True on the first subscription, and on the first one after the last remove or
				// after Finalize ran.
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = new _IJalvavanInterfaceKitEvents_SinkHelper();
    			// Advise writes its cookie straight into the helper, where remove and Finalize
    			// read it for Unadvise. If Advise throws, the helper is never added to the list.
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnSensorChangeDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Only helpers whose OnSensorChange delegate is set are compared, so helpers added for
		/// other events are skipped. Delegate.Equals matches on target and method, so a newly made
		/// delegate for the same method and object also matches. A handler that was never added, or
		/// a call before any add, changes nothing.
		/// </summary>
		public void remove_OnSensorChange(_IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					// The count is read before RemoveAt, and the loop breaks right after removing,
					// so the old bound is never used again. It also shows whether the removed
					// helper was the only one. With three helpers and a match at index 1, only
					// RemoveAt(1) and Unadvise run. With one helper, the point is released as
					// well.
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = (_IJalvavanInterfaceKitEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnSensorChangeDelegate != null && tmpSinkHelper.m_OnSensorChangeDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// Releasing the point and nulling both fields puts the provider
								// back in its starting state, so a later add calls Init again.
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
		/// Same steps as add_OnSensorChange, but the handler goes only into the helper's
		/// OnInputChange slot.
		/// </summary>
		public void add_OnInputChange(_IJalvavanInterfaceKitEvents_OnInputChangeEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = new _IJalvavanInterfaceKitEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnInputChangeDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Same search as remove_OnSensorChange, comparing only the helpers' OnInputChange
		/// delegates. Whichever event the last remaining helper served, removing it releases the
		/// connection point.
		/// </summary>
		public void remove_OnInputChange(_IJalvavanInterfaceKitEvents_OnInputChangeEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = (_IJalvavanInterfaceKitEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnInputChangeDelegate != null && tmpSinkHelper.m_OnInputChangeDelegate.Equals(h))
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
		/// Same steps as the other adds; the new helper carries only an OnError handler.
		/// </summary>
		public void add_OnError(_IJalvavanInterfaceKitEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = new _IJalvavanInterfaceKitEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnErrorDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Matches on the OnError slot alone and keeps the same last-helper release rule.
		/// </summary>
		public void remove_OnError(_IJalvavanInterfaceKitEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = (_IJalvavanInterfaceKitEvents_SinkHelper)m_aEventSinkHelpers[i];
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
		/// Same steps as the other adds; the new helper carries only an OnDetach handler.
		/// </summary>
		public void add_OnDetach(_IJalvavanInterfaceKitEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = new _IJalvavanInterfaceKitEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnDetachDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Matches on the OnDetach slot alone; a match in a one-helper list also disconnects.
		/// </summary>
		public void remove_OnDetach(_IJalvavanInterfaceKitEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper = (_IJalvavanInterfaceKitEvents_SinkHelper)m_aEventSinkHelpers[i];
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
		event _IJalvavanInterfaceKitEvents_OnDetachEventHandler _IJalvavanInterfaceKitEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanInterfaceKitEvents_OnErrorEventHandler _IJalvavanInterfaceKitEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		event _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler _IJalvavanInterfaceKitEvents_Event.OnInputChange { add { add_OnInputChange(value); } remove { remove_OnInputChange(value); } }
		event _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler _IJalvavanInterfaceKitEvents_Event.OnSensorChange { add { add_OnSensorChange(value); } remove { remove_OnSensorChange(value); } }

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize()
		{
            // The lock keeps an add or remove from changing the list while it is being enumerated
            // here.
            lock(this)
            {
				try
				{
					if(m_ConnectionPoint != null)
					{
						// Every helper's cookie is unadvised, whatever event it serves, before the
						// point itself is released.
						foreach(_IJalvavanInterfaceKitEvents_SinkHelper tmpSinkHelper in m_aEventSinkHelpers)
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
		/// Only stores the container; nothing connects until the first add. The cast throws
		/// InvalidCastException if the object does not implement UCOMIConnectionPointContainer.
		/// </summary>
		public _IJalvavanInterfaceKitEvents_EventProvider(Object objectContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objectContainer;
		}

		public void Dispose()
		{
			// Calling Dispose again does nothing more, because Finalize finds the connection point
			// null.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}

/*
 * Connects .NET handlers for the power events to a COM connection point that is looked up from a
 * container only when the first handler arrives. Every handler gets its own advised sink helper,
 * whose cookie is kept for unadvising later. The helpers wait in one list until a matching remove
 * or Finalize. When the last helper leaves through a remove, the connection point is released and
 * the next add starts over through Init. Adds, removes and cleanup all lock on the instance.
 */
namespace JALVAVAN
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	internal sealed partial class _IJalvavanPowerEvents_EventProvider : _IJalvavanPowerEvents_Event, IDisposable
	{
		/// <summary>
		/// The constructor sets this, and Init reads it each time it has to reconnect.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One helper for each handler still subscribed, across all three events. It holds no list
		/// while disconnected.
		/// </summary>
		private ArrayList  m_aEventSinkHelpers;
		/// <summary>
		/// Its null state is what both the add methods and the cleanup paths test.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Finds the connection point for the IID below and makes a new empty list. An exception
		/// from FindConnectionPoint leaves the point null, so the next add retries.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			Guid tmpIID = new Guid(new byte[] { 
				0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 
				0x20, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x06
			 } );
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Every call advises one new helper, so the same handler added twice needs two removes.
		/// </summary>
		public void add_OnCurrentChange(_IJalvavanPowerEvents_OnCurrentChangeEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			// The helper is created here, but it is listed only after Advise succeeds.
    			_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = new _IJalvavanPowerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnCurrentChangeDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Only a helper whose OnCurrentChange delegate equals h can match. Delegates for other
		/// events, and empty slots, are skipped. When nothing is connected, the call returns
		/// without doing anything.
		/// </summary>
		public void remove_OnCurrentChange(_IJalvavanPowerEvents_OnCurrentChangeEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					// The count is taken before removal. A value of 1 means the list is now empty.
					// With two helpers, removing one leaves the point connected for the other.
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = (_IJalvavanPowerEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnCurrentChangeDelegate != null && tmpSinkHelper.m_OnCurrentChangeDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// Releasing and nulling here means the next add calls Init again.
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
		/// Same flow as add_OnCurrentChange, but filling the OnError slot.
		/// </summary>
		public void add_OnError(_IJalvavanPowerEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = new _IJalvavanPowerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnErrorDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Same search, keyed on the OnError delegate. Only the first equal helper is removed.
		/// </summary>
		public void remove_OnError(_IJalvavanPowerEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = (_IJalvavanPowerEvents_SinkHelper)m_aEventSinkHelpers[i];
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
		/// Same flow, filling the OnDetach slot.
		/// </summary>
		public void add_OnDetach(_IJalvavanPowerEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = new _IJalvavanPowerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnDetachDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		/// <summary>
		/// Same search, keyed on the OnDetach delegate.
		/// </summary>
		public void remove_OnDetach(_IJalvavanPowerEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanPowerEvents_SinkHelper tmpSinkHelper = (_IJalvavanPowerEvents_SinkHelper)m_aEventSinkHelpers[i];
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
		event _IJalvavanPowerEvents_OnDetachEventHandler _IJalvavanPowerEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanPowerEvents_OnErrorEventHandler _IJalvavanPowerEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		event _IJalvavanPowerEvents_OnCurrentChangeEventHandler _IJalvavanPowerEvents_Event.OnCurrentChange { add { add_OnCurrentChange(value); } remove { remove_OnCurrentChange(value); } }

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize()
		{
            // Locked so that the list cannot change while it is enumerated.
            lock(this)
            {
				try
				{
					if(m_ConnectionPoint != null)
					{
						// Unadvises each remaining cookie, whatever event the helper was added
						// for.
						foreach(_IJalvavanPowerEvents_SinkHelper tmpSinkHelper in m_aEventSinkHelpers)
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
		/// Keeps the container for later; the cast fails with InvalidCastException for objects that
		/// do not implement UCOMIConnectionPointContainer.
		/// </summary>
		public _IJalvavanPowerEvents_EventProvider(Object objectContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objectContainer;
		}

		public void Dispose()
		{
			// A second Dispose sees a null connection point and skips all the work.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}

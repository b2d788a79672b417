namespace JALVAVAN
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;

	/// <summary>
	/// Connects the manager's events (attach, detach, error) to its COM connection point: one
	/// advised sink helper per handler, the connection point looked up on the first add and
	/// released after the last remove.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	internal sealed partial class _IJalvavanManagerEvents_EventProvider : _IJalvavanManagerEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList  m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			// Identifies the manager event interface, 50484944-4745-5453-2000-000000000002.
			Guid tmpIID = new Guid(new byte[] { 
				0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 
				0x20, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x02
			 } );
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public void add_OnAttach(_IJalvavanManagerEvents_OnAttachEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = new _IJalvavanManagerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnAttachDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		public void remove_OnAttach(_IJalvavanManagerEvents_OnAttachEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = (_IJalvavanManagerEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnAttachDelegate != null && tmpSinkHelper.m_OnAttachDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// A connection point that is no COM object (a stand-in device's) has
								// no runtime wrapper to release.
								if(Marshal.IsComObject(m_ConnectionPoint))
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

		public void add_OnDetach(_IJalvavanManagerEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = new _IJalvavanManagerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnDetachDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		public void remove_OnDetach(_IJalvavanManagerEvents_OnDetachEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = (_IJalvavanManagerEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnDetachDelegate != null && tmpSinkHelper.m_OnDetachDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// A connection point that is no COM object (a stand-in device's) has
								// no runtime wrapper to release.
								if(Marshal.IsComObject(m_ConnectionPoint))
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

		public void add_OnError(_IJalvavanManagerEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
				if(m_ConnectionPoint == null)
					Init();
    			_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = new _IJalvavanManagerEvents_SinkHelper();
    			m_ConnectionPoint.Advise(tmpSinkHelper, out tmpSinkHelper.m_dwCookie);
    			tmpSinkHelper.m_OnErrorDelegate = h;
    			m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }

		public void remove_OnError(_IJalvavanManagerEvents_OnErrorEventHandler h)
		{
            lock(this)
            {
            	if(m_ConnectionPoint != null)
            	{
					int iEventSinkCount = m_aEventSinkHelpers.Count;
					for(int i = 0; i < iEventSinkCount; i++)
					{
						_IJalvavanManagerEvents_SinkHelper tmpSinkHelper = (_IJalvavanManagerEvents_SinkHelper)m_aEventSinkHelpers[i];
						if(tmpSinkHelper.m_OnErrorDelegate != null && tmpSinkHelper.m_OnErrorDelegate.Equals(h))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
							if(iEventSinkCount == 1)
							{
								// A connection point that is no COM object (a stand-in device's) has
								// no runtime wrapper to release.
								if(Marshal.IsComObject(m_ConnectionPoint))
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
		event _IJalvavanManagerEvents_OnAttachEventHandler _IJalvavanManagerEvents_Event.OnAttach { add { add_OnAttach(value); } remove { remove_OnAttach(value); } }
		event _IJalvavanManagerEvents_OnDetachEventHandler _IJalvavanManagerEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanManagerEvents_OnErrorEventHandler _IJalvavanManagerEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize()
		{
            lock(this)
            {
				try
				{
					if(m_ConnectionPoint != null)
					{
						foreach(_IJalvavanManagerEvents_SinkHelper tmpSinkHelper in m_aEventSinkHelpers)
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

		public _IJalvavanManagerEvents_EventProvider(Object objectContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objectContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}

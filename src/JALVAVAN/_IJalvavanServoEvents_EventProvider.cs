/*
 * Connects .NET handlers for the servo's error and detach events to a COM connection point. The
 * connection point is looked up lazily by Init on the first add_. Each handler gets its own sink
 * and cookie in a shared list, and the connection point is released when the list empties. Every
 * add_, remove_ and Finalize call holds the lock on this provider instance, so changes to the list
 * and the connection point never overlap.
 */
namespace JALVAVAN {
	internal sealed partial class _IJalvavanServoEvents_EventProvider : _IJalvavanServoEvents_Event, System.IDisposable {
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null exactly when m_ConnectionPoint is null. Otherwise it holds one sink per added
		/// handler, error and detach sinks mixed together.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Reached only while m_ConnectionPoint is null. Each call starts a new, empty sink list.
		/// </summary>
		private void Init() {
			System.Runtime.InteropServices.UCOMIConnectionPoint preturnValue = null;
			System.Guid iidLookup;
			iidLookup = new System.Guid(new System.Byte[]{0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 0x20, 0x0, 0x0, 0x0, 0x0, 0x0, 0x0, 0x4});
			m_ConnectionPointContainer.FindConnectionPoint(ref iidLookup, out preturnValue);
			m_ConnectionPoint = preturnValue;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// Each call makes a separate sink, even for a handler already added. Two adds of one
		/// handler mean it runs twice per error until it is removed twice.
		/// </summary>
		public void add_OnError(_IJalvavanServoEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanServoEvents_SinkHelper __eventSinkHelper = new _IJalvavanServoEvents_SinkHelper();
				// The cookie is written straight into the sink's field before the handler is
				// stored. If Advise throws, the list is left unchanged.
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnErrorDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnError(_IJalvavanServoEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				// With no list, count is 0, so removing a handler that was never added, or
				// removing one twice, has no effect.
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					// Only sinks created by add_OnError have a non-null error delegate, so a
					// detach sink cannot match here.
					if ((null != __eventSinkHelper.m_OnErrorDelegate) && __eventSinkHelper.m_OnErrorDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						// count is the size before RemoveAt. A value of 1 means the sink just
						// removed was the last one, so both fields return to null and the next
						// add_ calls Init again.
						if (count <= 1) {
							// A connection point that is no COM object (a stand-in device's) has
							// no runtime wrapper to release.
							if (System.Runtime.InteropServices.Marshal.IsComObject(m_ConnectionPoint))
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void add_OnDetach(_IJalvavanServoEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanServoEvents_SinkHelper __eventSinkHelper = new _IJalvavanServoEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnDetachDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnDetach(_IJalvavanServoEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					// Removes only the first sink with an equal detach delegate, then stops, so
					// one duplicate stays connected.
					if ((null != __eventSinkHelper.m_OnDetachDelegate) && __eventSinkHelper.m_OnDetachDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						if (count <= 1) {
							// A connection point that is no COM object (a stand-in device's) has
							// no runtime wrapper to release.
							if (System.Runtime.InteropServices.Marshal.IsComObject(m_ConnectionPoint))
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// The events of the _Event interface, each forwarded to its add_ and remove_ method above.
		/// </summary>
		event _IJalvavanServoEvents_OnDetachEventHandler _IJalvavanServoEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanServoEvents_OnErrorEventHandler _IJalvavanServoEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize() {
			System.Threading.Monitor.Enter(this);
			try {
				if (null != m_ConnectionPoint) {
					System.Int32 count = m_aEventSinkHelpers.Count;
					for (System.Int32 index = 0; index < count; index = (index + 1)) {
						_IJalvavanServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
					}
					System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			} catch (System.Exception) {
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
#pragma warning restore 465
		/// <summary>
		/// Only the container is kept here. The cast throws InvalidCastException when the object
		/// does not implement UCOMIConnectionPointContainer.
		/// </summary>
		public _IJalvavanServoEvents_EventProvider(System.Object connectionPointContainer) {
			m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer) (connectionPointContainer));
		}
		/// <summary>
		/// Can be called more than once: after the first call the connection point is null and
		/// Finalize does nothing.
		/// </summary>
		public void Dispose() {
			Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
}

/*
 * Connects .NET handlers to a COM object's RFID event interface. The constructor only stores the
 * connection-point container. The first add_ call runs Init, which looks up the connection point
 * and creates the sink list. Each add_ advises a new sink that carries one delegate. Each remove_
 * unadvises the first matching sink and, once the list is empty, releases the connection point, so
 * the next add_ starts again with Init. All of these methods, and Finalize, lock the provider
 * instance.
 */
namespace JALVAVAN {
	internal sealed partial class _IJalvavanRFIDEvents_EventProvider : _IJalvavanRFIDEvents_Event, System.IDisposable {
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// This list and m_ConnectionPoint are null together before the first add and after the
		/// last remove. Otherwise the list holds one sink per added handler, in the order they were
		/// added.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Uses the container stored by the constructor. The fixed identifier passed to
		/// FindConnectionPoint selects which event interface to connect to.
		/// </summary>
		private void Init() {
			System.Runtime.InteropServices.UCOMIConnectionPoint preturnValue = null;
			System.Guid iidLookup;
			iidLookup = new System.Guid(new System.Byte[]{0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 0x20, 0x0, 0x0, 0x0, 0x0, 0x0, 0x0, 0x7});
			m_ConnectionPointContainer.FindConnectionPoint(ref iidLookup, out preturnValue);
			m_ConnectionPoint = preturnValue;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// Adding the same handler twice creates two sinks with two cookies. The handler then runs
		/// twice for each tag, and each remove_OnTag call takes away one of the two.
		/// </summary>
		public void add_OnTag(_IJalvavanRFIDEvents_OnTagEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = new _IJalvavanRFIDEvents_SinkHelper();
				// Advise runs before the delegate is set, so a tag that arrives in that gap
				// reaches an empty sink and is dropped. If Advise throws, the sink never enters
				// the list.
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnTagDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnTag(_IJalvavanRFIDEvents_OnTagEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				// A null list means nothing was added or the last sink is gone. count becomes 0
				// and the call does nothing.
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = ((_IJalvavanRFIDEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					// Sinks made by add_OnError or add_OnDetach have a null m_OnTagDelegate, so
					// only OnTag sinks can match. Delegate Equals compares target and method, so a
					// newly built but equivalent delegate also matches.
					if ((null != __eventSinkHelper.m_OnTagDelegate) && __eventSinkHelper.m_OnTagDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						// count was read before RemoveAt, so count <= 1 means the list is now
						// empty. For example, with two handlers, the first removal sees count 2
						// and keeps the connection; the second sees count 1 and releases it.
						if (count <= 1) {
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
		public void add_OnError(_IJalvavanRFIDEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = new _IJalvavanRFIDEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnErrorDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnError(_IJalvavanRFIDEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = ((_IJalvavanRFIDEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					if ((null != __eventSinkHelper.m_OnErrorDelegate) && __eventSinkHelper.m_OnErrorDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						// Tag, error and detach sinks share one list, so the connection point is
						// released only when the last sink of any kind is removed.
						if (count <= 1) {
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
		public void add_OnDetach(_IJalvavanRFIDEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = new _IJalvavanRFIDEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnDetachDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnDetach(_IJalvavanRFIDEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = ((_IJalvavanRFIDEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					if ((null != __eventSinkHelper.m_OnDetachDelegate) && __eventSinkHelper.m_OnDetachDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						if (count <= 1) {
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
		event _IJalvavanRFIDEvents_OnDetachEventHandler _IJalvavanRFIDEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanRFIDEvents_OnErrorEventHandler _IJalvavanRFIDEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		event _IJalvavanRFIDEvents_OnTagEventHandler _IJalvavanRFIDEvents_Event.OnTag { add { add_OnTag(value); } remove { remove_OnTag(value); } }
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
						_IJalvavanRFIDEvents_SinkHelper __eventSinkHelper = ((_IJalvavanRFIDEvents_SinkHelper) (m_aEventSinkHelpers[index]));
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
					}
					// Once both fields are null, a second Finalize or Dispose finds nothing left
					// to do.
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
		/// Nothing is connected here; that waits for the first add_. The cast throws
		/// InvalidCastException if the object does not implement UCOMIConnectionPointContainer.
		/// </summary>
		public _IJalvavanRFIDEvents_EventProvider(System.Object connectionPointContainer) {
			m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer) (connectionPointContainer));
		}
		public void Dispose() {
			Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
}

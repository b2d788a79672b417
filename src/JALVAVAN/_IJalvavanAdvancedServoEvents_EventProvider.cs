/*
 * Bridges .NET event subscription on the advanced servo to the COM connection point model. Each
 * handler added gets its own sink helper, which is advised on the connection point, and the
 * provider keeps the list of those sinks. The connection point is looked up lazily by the first
 * add and released when the last sink is removed, or when Finalize runs through Dispose. Every
 * add, remove and Finalize locks on this object, so the sink list, the connection point and their
 * null states change together.
 */
namespace JALVAVAN {
	internal sealed partial class _IJalvavanAdvancedServoEvents_EventProvider : _IJalvavanAdvancedServoEvents_Event, System.IDisposable {
		/// <summary>
		/// The constructor sets this once and it is kept, so Init can look the connection point up
		/// again after a full release.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one entry per handler added and not yet removed, and is null whenever
		/// m_ConnectionPoint is null.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		private void Init() {
			System.Runtime.InteropServices.UCOMIConnectionPoint preturnValue = null;
			System.Guid iidLookup;
			// Identifies the outgoing event interface. The event providers differ only in the
			// final byte, so each one binds to its own interface.
			iidLookup = new System.Guid(new System.Byte[]{0x44, 0x49, 0x48, 0x50, 0x45, 0x47, 0x53, 0x54, 0x20, 0x0, 0x0, 0x0, 0x0, 0x0, 0x0, 0xc});
			// If the container has no connection point for this interface, this throws out of the
			// add call and m_ConnectionPoint stays null, so a later add tries the lookup again.
			m_ConnectionPointContainer.FindConnectionPoint(ref iidLookup, out preturnValue);
			m_ConnectionPoint = preturnValue;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		public void add_OnPositionChange(_IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				// Advise runs before the delegate is stored, so an event arriving in between
				// reaches a sink whose delegates are all null and is dropped. If Advise throws,
				// the sink is never added to the list.
				_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = new _IJalvavanAdvancedServoEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnPositionChangeDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink whose handler equals the given one. A handler added twice has two
		/// sinks, so after one remove it still fires once. An unknown handler, or a call made
		/// before any add, finds nothing and changes nothing.
		/// </summary>
		public void remove_OnPositionChange(_IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanAdvancedServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					// Delegate Equals compares the target and the method, so a new delegate built
					// from the same object and method still matches.
					if ((null != __eventSinkHelper.m_OnPositionChangeDelegate) && __eventSinkHelper.m_OnPositionChangeDelegate.Equals(eventHandler)) {
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(__eventSinkHelper.m_dwCookie);
						// count was read before RemoveAt, so this is true only when the removed
						// sink was the last one. With two handlers, the first remove sees count 2
						// and keeps the connection, while the second sees 1 and releases it, after
						// which the next add calls Init again.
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
		/// Follows the same path as add_OnPositionChange, with the handler stored in the sink's
		/// error slot.
		/// </summary>
		public void add_OnError(_IJalvavanAdvancedServoEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = new _IJalvavanAdvancedServoEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnErrorDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnError(_IJalvavanAdvancedServoEvents_OnErrorEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanAdvancedServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
					if ((null != __eventSinkHelper.m_OnErrorDelegate) && __eventSinkHelper.m_OnErrorDelegate.Equals(eventHandler)) {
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
		public void add_OnDetach(_IJalvavanAdvancedServoEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				if (null == m_ConnectionPoint) {
					Init();
				}
				_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = new _IJalvavanAdvancedServoEvents_SinkHelper();
				m_ConnectionPoint.Advise(__eventSinkHelper, out __eventSinkHelper.m_dwCookie);
				__eventSinkHelper.m_OnDetachDelegate = eventHandler;
				m_aEventSinkHelpers.Add(__eventSinkHelper);
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
		public void remove_OnDetach(_IJalvavanAdvancedServoEvents_OnDetachEventHandler eventHandler) {
			System.Threading.Monitor.Enter(this);
			try {
				System.Int32 count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				for (System.Int32 index = 0; index < count; index = (index + 1)) {
					_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanAdvancedServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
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
		event _IJalvavanAdvancedServoEvents_OnDetachEventHandler _IJalvavanAdvancedServoEvents_Event.OnDetach { add { add_OnDetach(value); } remove { remove_OnDetach(value); } }
		event _IJalvavanAdvancedServoEvents_OnErrorEventHandler _IJalvavanAdvancedServoEvents_Event.OnError { add { add_OnError(value); } remove { remove_OnError(value); } }
		event _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler _IJalvavanAdvancedServoEvents_Event.OnPositionChange { add { add_OnPositionChange(value); } remove { remove_OnPositionChange(value); } }
		/// <summary>
		/// Unadvises every sink still connected and releases the connection point; Dispose calls
		/// it. Errors are dropped, since the COM object may already be gone.
		/// </summary>
#pragma warning disable 465
		public void Finalize() {
			System.Threading.Monitor.Enter(this);
			try {
				if (null != m_ConnectionPoint) {
					// The list cannot be null here, because it is nulled together with
					// m_ConnectionPoint.
					System.Int32 count = m_aEventSinkHelpers.Count;
					for (System.Int32 index = 0; index < count; index = (index + 1)) {
						_IJalvavanAdvancedServoEvents_SinkHelper __eventSinkHelper = ((_IJalvavanAdvancedServoEvents_SinkHelper) (m_aEventSinkHelpers[index]));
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
		/// The cast throws InvalidCastException at construction if the object does not expose the
		/// connection point container interface.
		/// </summary>
		public _IJalvavanAdvancedServoEvents_EventProvider(System.Object connectionPointContainer) {
			m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer) (connectionPointContainer));
		}
		/// <summary>
		/// Runs the same teardown as Finalize, so handlers that are still subscribed stop receiving
		/// events.
		/// </summary>
		public void Dispose() {
			Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
}

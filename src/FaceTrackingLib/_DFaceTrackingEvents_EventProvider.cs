/*
 * Wraps a COM connection point container to manage event sink connections. The constructor casts
 * the given runtime callable wrapper to the container. Init looks up the connection point for a
 * fixed interface GUID and starts an empty sink list. Dispose unadvises each sink by its cookie
 * and releases the connection point.
 */
namespace FaceTrackingLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed class _DFaceTrackingEvents_EventProvider : _DFaceTrackingEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds the sink helpers whose m_dwCookie values are passed to Unadvise during cleanup.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint point = null;
            Guid guid = new Guid(new byte[] { 
                0xa4, 1, 0x41, 0x18, 0x9b, 0x1a, 0x1f, 0x4f, 190, 0x74, 0x5d, 0x33, 0x59, 0xbd, 0xea, 6
             });
            // The GUID built above selects which outgoing interface's connection point the
            // container returns through point.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out point);
            this.m_ConnectionPoint = point;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _DFaceTrackingEvents_EventProvider(object RCWConnPointContainer)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCWConnPointContainer;
        }

        public void Dispose()
        {
            // Runs the shared cleanup, then tells the runtime not to finalize this object.
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Unadvises every sink and releases the connection point; Dispose calls it.
        /// </summary>
#pragma warning disable CS0465
        public void Finalize()
#pragma warning restore CS0465
        {
            // Locking on the instance keeps two cleanup calls from unadvising the same cookies at
            // once.
            lock (this)
            {
                // Exceptions from Unadvise or ReleaseComObject are swallowed, so cleanup never
                // throws to its caller.
                try
                {
                    // Stays null when Init never ran, so nothing was advised and there is nothing
                    // to release.
                    if (this.m_ConnectionPoint == null) return;
                    foreach (_DFaceTrackingEvents_SinkHelper sink in this.m_aEventSinkHelpers)
                        this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (Exception)
                {
                }
            }
        }
    }
}

#pragma warning disable 1591

namespace ObjectTrackingLib
{
    using System;
    
    
    /// <summary>
    /// With no class interface, COM sees only the implemented event interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class _DObjectTrackingEvents_SinkHelper : _DObjectTrackingEvents {
        
        public int m_dwCookie;
        
        internal _DObjectTrackingEvents_SinkHelper() {
            // Starts at zero, before any connection cookie is stored.
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _DObjectTrackingEvents_EventProvider : _DObjectTrackingEvents_Event, System.IDisposable {
        
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // These bytes are the interface ID of the event interface in System.Guid byte order.
            // They must match the ID the component uses for its event source, or the lookup below
            // finds nothing.
            System.Guid g_IID__DObjectTrackingEvents = new System.Guid(new byte[] {
                        240,
                        165,
                        197,
                        7,
                        168,
                        180,
                        222,
                        68,
                        156,
                        46,
                        237,
                        73,
                        164,
                        93,
                        78,
                        33});
            // Asks the component for the connection point of that event interface. A failure
            // HRESULT here surfaces as an exception.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g_IID__DObjectTrackingEvents, out pCP);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(pCP));
            // Each lookup starts a new, empty sink list.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _DObjectTrackingEvents_EventProvider(object container) {
            // Casting a COM object runs QueryInterface, so a container without connection points
            // throws InvalidCastException. Only the container is stored here, and no connection
            // point lookup happens.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("3B6DD1DD-A143-4C6A-9BD8-B0296161C69C")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("ObjectTrackingLib._DObjectTrackingEvents\0\0")]
    public class ObjectTrackingClass : _DObjectTracking, ObjectTracking, _DObjectTrackingEvents_Event {
        
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void AboutBox();
        
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StartCapture();
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StopCapture();
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void Calibrate();
    }

    /// <summary>
    /// Calls go through IDispatch by DispId. The DispId values, not the method order, must match
    /// the component.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("B5774B0A-10EE-45EB-9B87-3E4B5683EB72")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DObjectTracking {
        
        /// <summary>
        /// -552 is the standard OLE control dispatch ID for the about box.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// DispIds 1 to 3 must stay in step with the same IDs on ObjectTrackingClass.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartCapture();
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StopCapture();
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Calibrate();
    }
}
#pragma warning restore 1591

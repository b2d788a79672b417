/*
 * Declares the managed interop layer for a COM ActiveX object tracking control.
 * ObjectTrackingClass is an imported coclass whose extern members reach the control through
 * IDispatch by DispId. They cover capture start and stop, Calibrate, an object rectangle held as
 * short values and an angle held as a float. ObjectTracking names that class as its CoClass. For
 * events, the provider takes the control as a connection point container in its constructor and
 * finds the event connection point in Init. On Dispose it runs its public Finalize method, which
 * unadvises each stored sink cookie under a lock and then releases the connection point.
 */
#pragma warning disable 1591

namespace ObjectTrackingLib
{
    using System;
    
    
    /// <summary>
    /// With no class interface, COM sees only the implemented event interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class _DObjectTrackingEvents_SinkHelper : _DObjectTrackingEvents {
        
        /// <summary>
        /// Finalize passes this value to Unadvise, so by then it must hold the cookie of this
        /// sink's connection; a sink still at 0 is unadvised with 0.
        /// </summary>
        public int m_dwCookie;
        
        internal _DObjectTrackingEvents_SinkHelper() {
            // Starts at zero, before any connection cookie is stored.
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _DObjectTrackingEvents_EventProvider : _DObjectTrackingEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once in the constructor; Init relies on it being non-null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Created by Init. Finalize walks this list and casts every element to
        /// _DObjectTrackingEvents_SinkHelper.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Stays null until Init's lookup succeeds; Finalize treats null as meaning there is
        /// nothing to clean up.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Until this runs, Finalize returns at its null check and cleanup does nothing.
        /// </summary>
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
            // The field is stored only after a successful lookup, so if FindConnectionPoint
            // throws, both this field and the sink list stay null.
            this.m_ConnectionPoint = pCP;
            // Each lookup starts a new, empty sink list.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _DObjectTrackingEvents_EventProvider(object container) {
            // Casting a COM object runs QueryInterface, so a container without connection points
            // throws InvalidCastException. Only the container is stored here, and no connection
            // point lookup happens.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Finalize catches its own exceptions inside the lock, so SuppressFinalize is still
        /// reached when an Unadvise fails.
        /// </summary>
        public void Dispose() {
            // This calls the public method named Finalize declared below, not a runtime finalizer.
            this.Finalize();
            // The runtime is told to skip finalization for this object, since the cleanup has
            // already run.
            System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// Unadvises every sink and releases the connection point; Dispose calls it.
        /// </summary>
#pragma warning disable CS0465
        public void Finalize() {
#pragma warning restore CS0465
            // Locking on the instance stops two cleanup calls from running Unadvise over the same
            // list at the same time; any other code that locks this object waits too.
            lock (this) {
                // An exception from Unadvise or ReleaseComObject ends the block and is thrown away
                // by the empty catch, so the remaining sinks and the release are skipped.
                try {
                    // The field is null when Init never ran or its lookup threw. Returning here
                    // still releases the lock.
                    if (this.m_ConnectionPoint == null) return;
                    // With an empty list the loop does nothing and only the release runs. An
                    // element of another type throws InvalidCastException, which the catch throws
                    // away.
                    foreach (_DObjectTrackingEvents_SinkHelper sink in this.m_aEventSinkHelpers)
                        this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    // This lowers the wrapper's reference count; the field is not cleared
                    // afterward.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
                catch (System.Exception) {
                }
            }
        }
    }

    /// <summary>
    /// An imported coclass, so creating it asks COM for the object whose class ID is this Guid. The
    /// ComSourceInterfaces string is a null-separated list, here naming the single source interface
    /// _DObjectTrackingEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("3B6DD1DD-A143-4C6A-9BD8-B0296161C69C")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("ObjectTrackingLib._DObjectTrackingEvents\0\0")]
    public class ObjectTrackingClass : _DObjectTracking, ObjectTracking, _DObjectTrackingEvents_Event {
        
        /// <summary>
        /// Uses the same -552 about-box DispId as _DObjectTracking. The extern members have no
        /// managed body, and the runtime routes each call to the COM object.
        /// </summary>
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
        
        /// <summary>
        /// short is a signed 16-bit type, so ObjectX holds values from -32768 to 32767; the same
        /// range applies to ObjectY, ObjectWidth and ObjectHeight.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern short ObjectX { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(4)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(4)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern short ObjectY { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(5)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(5)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern short ObjectWidth { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(6)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(6)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern short ObjectHeight { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(7)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(7)] set; }
        
        /// <summary>
        /// ObjectAngle is the only float in this class and crosses IDispatch as a 4-byte real.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern float ObjectAngle { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(8)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(8)] set; }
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
        
        /// <summary>
        /// Position and size use DispIds 4 to 7 and the angle 8, as the face tracking control's
        /// face rectangle does.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        short ObjectX { [System.Runtime.InteropServices.DispIdAttribute(4)] get; [System.Runtime.InteropServices.DispIdAttribute(4)] set; }

        [System.Runtime.InteropServices.DispIdAttribute(5)]
        short ObjectY { [System.Runtime.InteropServices.DispIdAttribute(5)] get; [System.Runtime.InteropServices.DispIdAttribute(5)] set; }

        [System.Runtime.InteropServices.DispIdAttribute(6)]
        short ObjectWidth { [System.Runtime.InteropServices.DispIdAttribute(6)] get; [System.Runtime.InteropServices.DispIdAttribute(6)] set; }

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        short ObjectHeight { [System.Runtime.InteropServices.DispIdAttribute(7)] get; [System.Runtime.InteropServices.DispIdAttribute(7)] set; }

        /// <summary>
        /// ObjectAngle at DispId 8 is the highest ID in use; a new member needs the ID that the
        /// control assigns to it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        float ObjectAngle { [System.Runtime.InteropServices.DispIdAttribute(8)] get; [System.Runtime.InteropServices.DispIdAttribute(8)] set; }
    }

    /// <summary>
    /// The source interface for the control's events, which the provider finds by its interface ID.
    /// It declares no members, so the _Event interface has no events to add.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("07C5A5F0-B4A8-44DE-9C2E-ED49A45D4E21")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DObjectTrackingEvents {
    }

    /// <summary>
    /// ComEventInterface pairs the source interface with the provider class that manages its
    /// connection point, so the runtime knows which provider type to create for this event
    /// interface.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DObjectTrackingEvents), typeof(_DObjectTrackingEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _DObjectTrackingEvents_Event {
    }

    /// <summary>
    /// Class interface of ObjectTrackingClass; it shares the Guid of _DObjectTracking.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("B5774B0A-10EE-45EB-9B87-3E4B5683EB72")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ObjectTrackingClass))]
    public interface ObjectTracking : _DObjectTracking, _DObjectTrackingEvents_Event {
    }
}
#pragma warning restore 1591

/*
 * Declares the .NET side of a COM ActiveX control for laser pointer tracking, so managed code can
 * create the control and call it. LaserPointerTrackingClass is an imported coclass whose extern
 * members have no managed body. Each call goes to the control through IDispatch by the DispId it
 * carries, and that DispId must equal the one on _DLaserPointerTracking. The LaserPointerTracking
 * interface names that class as its CoClass, so creating the interface creates the control. For
 * events, _DLaserPointerTrackingEvents_Event ties the empty source interface to an event provider.
 * The provider holds the control's connection point container from construction, finds the
 * connection point in Init and releases it in Dispose.
 */
namespace LaserPointerTrackingLib {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    using System.Collections;
    
    
    /// <summary>
    ///Служебный класс для реализации _DLaserPointerTrackingEvents
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DLaserPointerTrackingEvents_SinkHelper : _DLaserPointerTrackingEvents {
        
        /// <summary>
        /// Holds the connection cookie. It is zero until one is assigned.
        /// </summary>
        public int m_dwCookie;
        
        internal _DLaserPointerTrackingEvents_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }
    
    /// <summary>
    ///Служебный класс для реализации _DLaserPointerTrackingEvents
    ///</summary>
    internal sealed class _DLaserPointerTrackingEvents_EventProvider : _DLaserPointerTrackingEvents_Event, IDisposable {
        
        /// <summary>
        /// The control, cast to its connection point container by the constructor; Init asks it for
        /// the event connection point.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// The connection point for _DLaserPointerTrackingEvents that Init finds and Dispose
        /// releases.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// This is the only place that sets m_ConnectionPoint and creates the sink list. Until it
        /// runs, both stay null.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            // FindConnectionPoint looks up the outgoing interface by this IID. If the control
            // exposes no connection point for it, the call fails.
            Guid riid = new Guid("C931C70B-1D70-49BE-81B2-01DE9B169673");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
            // This is assigned only after the lookup returns, so a lookup that throws leaves the
            // field null and Dispose then skips the release.
            this.m_ConnectionPoint = pCP;
            // Each call to Init replaces the list with a new empty one, so calling it a second
            // time drops any earlier entries.
            this.m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Only the container is kept here; the connection point lookup waits until Init runs.
        /// </summary>
        public _DLaserPointerTrackingEvents_EventProvider(object pContainer) {
            // The cast throws InvalidCastException unless pContainer implements the connection
            // point container interface.
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(pContainer));
        }
        
        public void Dispose() {
            // The connection point is still null if Init never ran, so the release is skipped
            // then.
            if (this.m_ConnectionPoint != null) {
                // ReleaseComObject lowers the wrapper's reference count. Once that count reaches
                // zero, the COM object is released and later calls through this wrapper throw.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
            }
            // The runtime is told to skip finalization for this object once Dispose has run.
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///LaserPointerTrackingClass
    ///</summary>
    [ComImport()]
    [Guid("BDE76B7A-F2E2-47E2-8BD7-837A1559A7AD")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("LaserPointerTrackingLib._DLaserPointerTrackingEvents\0\0")]
    public class LaserPointerTrackingClass : _DLaserPointerTracking, LaserPointerTracking, _DLaserPointerTrackingEvents_Event {
        
        /// <summary>
        ///AboutBox
        ///</summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Calls go through IDispatch by these DispIds. They must match the control's and the
        /// _DLaserPointerTracking declarations.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void StartCapture();

        /// <summary>
        /// DispId 4 matches _DLaserPointerTracking.StopCapture. The IDs are not in declaration
        /// order, because the properties below take 1, 2 and 5 to 10.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void StopCapture();

        /// <summary>
        /// The getter and setter share DispId 1. IDispatch tells them apart by the property-get or
        /// property-put call flag, not by the ID.
        /// </summary>
        [DispId(1)]
        public virtual extern int LaserX { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(1)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(1)] set; }

        [DispId(2)]
        public virtual extern int LaserY { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(2)] set; }

        /// <summary>
        /// BoundsLeft, BoundsRight, BoundsTop and BoundsBottom are int values and take DispIds 5 to
        /// 8, in that order.
        /// </summary>
        [DispId(5)]
        public virtual extern int BoundsLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(5)] set; }

        [DispId(6)]
        public virtual extern int BoundsRight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] set; }

        [DispId(7)]
        public virtual extern int BoundsTop { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(7)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(7)] set; }

        [DispId(8)]
        public virtual extern int BoundsBottom { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] set; }

        /// <summary>
        /// CursorX and CursorY are float, unlike the int Laser and Bounds properties, and they take
        /// DispIds 9 and 10.
        /// </summary>
        [DispId(9)]
        public virtual extern float CursorX { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(9)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(9)] set; }

        [DispId(10)]
        public virtual extern float CursorY { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(10)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(10)] set; }
    }
    
    /// <summary>
    ///_DLaserPointerTracking
    ///</summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("B0D63F03-73A3-485B-9DE2-C4B381D88CBA")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DLaserPointerTracking {
        
        /// <summary>
        ///AboutBox
        ///</summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void AboutBox();
        
        /// <summary>
        /// Must stay equal to the DispId on LaserPointerTrackingClass.StartCapture.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        void StartCapture();
        
        /// <summary>
        /// DispId 4 here must equal the one on LaserPointerTrackingClass.StopCapture, just as
        /// StartCapture's must.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void StopCapture();

        /// <summary>
        /// DispIds 1 and 2 for LaserX and LaserY must match the accessors on
        /// LaserPointerTrackingClass.
        /// </summary>
        [DispId(1)]
        int LaserX { [DispId(1)] get; [DispId(1)] set; }

        [DispId(2)]
        int LaserY { [DispId(2)] get; [DispId(2)] set; }

        /// <summary>
        /// The four Bounds properties use DispIds 5 to 8, the same as on LaserPointerTrackingClass.
        /// </summary>
        [DispId(5)]
        int BoundsLeft { [DispId(5)] get; [DispId(5)] set; }

        [DispId(6)]
        int BoundsRight { [DispId(6)] get; [DispId(6)] set; }

        [DispId(7)]
        int BoundsTop { [DispId(7)] get; [DispId(7)] set; }

        [DispId(8)]
        int BoundsBottom { [DispId(8)] get; [DispId(8)] set; }

        /// <summary>
        /// CursorX and CursorY complete the IDs at 9 and 10. A new member needs the ID that the
        /// control assigns to it, not the next free number here.
        /// </summary>
        [DispId(9)]
        float CursorX { [DispId(9)] get; [DispId(9)] set; }

        [DispId(10)]
        float CursorY { [DispId(10)] get; [DispId(10)] set; }
    }
    
    /// <summary>
    ///_DLaserPointerTrackingEvents
    ///</summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("C931C70B-1D70-49BE-81B2-01DE9B169673")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DLaserPointerTrackingEvents {
    }
    
    /// <summary>
    ///_DLaserPointerTrackingEvents_Event
    ///</summary>
    [ComEventInterface(typeof(_DLaserPointerTrackingEvents), typeof(_DLaserPointerTrackingEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DLaserPointerTrackingEvents_Event {
    }
    
    /// <summary>
    ///LaserPointerTracking
    ///</summary>
    [ComImport()]
    [Guid("B0D63F03-73A3-485B-9DE2-C4B381D88CBA")]
    [CoClass(typeof(LaserPointerTrackingClass))]
    public interface LaserPointerTracking : _DLaserPointerTracking, _DLaserPointerTrackingEvents_Event {
    }
}

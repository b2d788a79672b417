/*
 * Declares the managed interop layer for a COM ActiveX presence detection control.
 * PresenceDetectionClass is an imported coclass whose extern members reach the control through
 * IDispatch by DispId. They cover capture start and stop, Calibrate, two uint image values, three
 * double match values, an int pixel count and a bool mask flag. PresenceDetection names that class
 * as its CoClass, so creating the interface creates the control. Events pass through
 * _DPresenceDetectionEvents_Event to an event provider. The provider holds the control as a
 * connection point container and looks up the event connection point in Init. On Dispose it calls
 * its own Finalize method, which unadvises each sink's cookie under a lock and releases the
 * connection point.
 */
#pragma warning disable 1591

namespace PresenceDetectionLib {
    /// <summary>
    ///PresenceDetection Class
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("PresenceDetectionLib._DPresenceDetectionEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("6413A551-2209-4C5E-8663-858312639572")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public class PresenceDetectionClass : _DPresenceDetection, PresenceDetection, _DPresenceDetectionEvents_Event {
        /// <summary>
        /// -552 is the standard dispatch ID for an ActiveX about box.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// StartCapture, StopCapture and Calibrate carry DispIds 1 to 3, and each must match the
        /// same member on _DPresenceDetection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern void StartCapture();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern void StopCapture();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void Calibrate();
        
        /// <summary>
        /// uint is an unsigned 32-bit type, so PresentImage and AbsentImage range from 0 to
        /// 4294967295 and carry no sign.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern uint PresentImage { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(4)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(4)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern uint AbsentImage { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(5)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(5)] set; }
        
        /// <summary>
        /// PresenceMatch, HistogramMatch and NormMatch are double and take DispIds 6, 8 and 9, with
        /// the int ActivePixels between them at 7.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern double PresenceMatch { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(6)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(6)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern int ActivePixels { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(7)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(7)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern double HistogramMatch { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(8)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(8)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern double NormMatch { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(9)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(9)] set; }
        
        /// <summary>
        /// A bool crosses IDispatch as VARIANT_BOOL, where true is -1 and false is 0, and the
        /// marshaler converts the value in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern bool UseMask { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(10)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(10)] set; }
    }
    
    /// <summary>
    ///PresenceDetection Exported Interface
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("B459C1B6-651A-4975-843A-3C3D21AE05FD")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DPresenceDetection {
        /// <summary>
        /// This is a dispatch-only interface, so calls go through IDispatch by these DispIds, not
        /// by method order. The IDs must match the control's.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void StartCapture();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void StopCapture();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Calibrate();
        
        /// <summary>
        /// The getter and setter share DispId 4. IDispatch tells them apart by the property-get or
        /// property-put call flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        uint PresentImage { [System.Runtime.InteropServices.DispIdAttribute(4)] get; [System.Runtime.InteropServices.DispIdAttribute(4)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        uint AbsentImage { [System.Runtime.InteropServices.DispIdAttribute(5)] get; [System.Runtime.InteropServices.DispIdAttribute(5)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        double PresenceMatch { [System.Runtime.InteropServices.DispIdAttribute(6)] get; [System.Runtime.InteropServices.DispIdAttribute(6)] set; }
        
        /// <summary>
        /// ActivePixels sits at DispId 7, between the double match properties, so the IDs are not
        /// grouped by type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int ActivePixels { [System.Runtime.InteropServices.DispIdAttribute(7)] get; [System.Runtime.InteropServices.DispIdAttribute(7)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        double HistogramMatch { [System.Runtime.InteropServices.DispIdAttribute(8)] get; [System.Runtime.InteropServices.DispIdAttribute(8)] set; }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        double NormMatch { [System.Runtime.InteropServices.DispIdAttribute(9)] get; [System.Runtime.InteropServices.DispIdAttribute(9)] set; }
        
        /// <summary>
        /// UseMask at DispId 10 is the highest ID in use; a new member needs the ID that the
        /// control gives it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        bool UseMask { [System.Runtime.InteropServices.DispIdAttribute(10)] get; [System.Runtime.InteropServices.DispIdAttribute(10)] set; }
    }
    
    /// <summary>
    ///Event interface for PresenceDetection Control
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("C4C72E0A-EA1A-48FA-867A-8F05517B7994")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DPresenceDetectionEvents {
    }
    
    /// <summary>
    /// ComEventInterface pairs the empty source interface with
    /// _DPresenceDetectionEvents_EventProvider, the class that handles its connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DPresenceDetectionEvents), typeof(_DPresenceDetectionEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _DPresenceDetectionEvents_Event {
    }
    
    /// <summary>
    ///PresenceDetection class interface; it shares the Guid of _DPresenceDetection
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B459C1B6-651A-4975-843A-3C3D21AE05FD")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(PresenceDetectionClass))]
    public interface PresenceDetection : _DPresenceDetection, _DPresenceDetectionEvents_Event {
    }
    
    /// <summary>
    ///Helper class containing _DPresenceDetectionEvents event sink helper
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class _DPresenceDetectionEvents_SinkHelper : _DPresenceDetectionEvents {
        
        /// <summary>
        /// Starts at 0. It is public so the event provider can store this sink's connection cookie.
        /// </summary>
        public int m_dwCookie;
        
        internal _DPresenceDetectionEvents_SinkHelper() {
            m_dwCookie = 0;
        }
    }
    
    /// <summary>
    ///Event Provider class for _DPresenceDetectionEvents
    ///</summary>
    internal sealed partial class _DPresenceDetectionEvents_EventProvider : _DPresenceDetectionEvents_Event, System.IDisposable {
        /// <summary>
        /// Set in the constructor and afterward only read, by Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Created by Init. Finalize casts every element to _DPresenceDetectionEvents_SinkHelper
        /// and unadvises its cookie.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Stays null until Init's lookup succeeds; Finalize takes null to mean there is nothing to
        /// undo.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Until this runs, Dispose finds m_ConnectionPoint null and does nothing beyond
        /// suppressing finalization.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // The event interface's IID is built from these 16 raw bytes, and FindConnectionPoint
            // looks up that interface on the container.
            System.Guid eventInterfaceId = new System.Guid(new byte[] { 10, 46, 199, 196, 26, 234, 250, 72, 134, 122, 143, 5, 81, 123, 121, 148 });
            // A failed lookup throws here. Neither field below is set then, so m_ConnectionPoint
            // and the sink list stay null.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // The sink list is created only here, so it stays null until Init runs.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _DPresenceDetectionEvents_EventProvider(object container) {
            // The cast throws InvalidCastException if the object is not a connection point
            // container. No connection point lookup happens until Init.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            // Runs the finalizer's cleanup now, then suppresses finalization so it does not run a
            // second time.
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// Unadvises every sink and releases the connection point; Dispose calls it.
        /// </summary>
#pragma warning disable CS0465
        public void Finalize() {
#pragma warning restore CS0465
            // The lock on this instance stops two cleanup calls from walking the sink list and
            // releasing the connection point at the same time.
            lock (this) {
                // Any exception inside is swallowed, so a throwing Unadvise skips the remaining
                // sinks and the release, and Dispose still returns normally.
                try {
                    // Returning inside the lock still releases it. For example, Dispose called
                    // right after construction finds null here and does nothing else.
                    if (m_ConnectionPoint == null) return;
                    // Each sink's cookie goes to Unadvise in list order; an empty list goes
                    // straight to the release.
                    foreach (_DPresenceDetectionEvents_SinkHelper sink in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    // This lowers the wrapper's reference count; the field keeps pointing at the
                    // wrapper afterward.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (System.Exception) {
                }
            }
        }
    }
}
#pragma warning restore 1591

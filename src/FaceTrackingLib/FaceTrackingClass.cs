/*
 * Imports a creatable COM control class whose members have no managed bodies. The runtime forwards
 * each extern InternalCall member to the underlying COM object, and a late-bound caller reaches
 * that member by the DispId it carries. PreserveSig on every method and accessor keeps the raw COM
 * signature, so no HRESULT is turned into an exception here.
 */
namespace FaceTrackingLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// Source interface names are null-separated and end with a double null. This one names the
    /// event interface that backs the class's events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("FaceTrackingLib._DFaceTrackingEvents\0\0")]
    [Guid("2F4A2DA4-2AD8-443D-B739-8472E31133E0")]
    [ComImport]
    public class FaceTrackingClass : _DFaceTracking, FaceTracking, _DFaceTrackingEvents_Event
    {
        /// <summary>
        /// DispId -552 is the standard ActiveX about-box ID, so containers can invoke it
        /// generically.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// DispIds 1 to 3 must stay equal to the type library's numbers, since late-bound callers
        /// invoke these methods by number and not by name.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void StartCapture();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void StopCapture();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Calibrate();

        /// <summary>
        /// The getter and setter share DispId 4, and COM tells them apart by invoke kind (property
        /// get versus put), not by a separate number.
        /// </summary>
        [DispId(4)]
        public virtual extern short FaceX { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] set; }

        [DispId(5)]
        public virtual extern short FaceY { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)] set; }

        /// <summary>
        /// FaceWidth and FaceHeight are shorts, like FaceX and FaceY, so only values from -32768 to
        /// 32767 can be passed in or returned.
        /// </summary>
        [DispId(6)]
        public virtual extern short FaceWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)] set; }

        [DispId(7)]
        public virtual extern short FaceHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)] set; }

        /// <summary>
        /// Both bool properties cross as VARIANT_BOOL, which is the default for bool in a COM
        /// interop signature, and like the short properties both can be written.
        /// </summary>
        [DispId(8)]
        public virtual extern bool FacePresent { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)] set; }

        [DispId(9)]
        public virtual extern bool DrawFaceRectangles { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)] set; }
    }
}

namespace FaceTrackingLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// Source interface names are null-separated and end with a double null. This one names the
    /// event interface that backs the class's events.
    /// </summary>
    [ClassInterface((short)0)]
    [TypeLibType((short)34)]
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

        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void StartCapture();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void StopCapture();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Calibrate();
    }
}

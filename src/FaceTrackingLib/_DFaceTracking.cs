/*
 * Declares the members a face-tracking COM control exposes: methods to start and stop capture and
 * to calibrate, and properties for the face rectangle, whether a face is present, and whether
 * rectangles are drawn.
 */
namespace FaceTrackingLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceIsIDispatch means dispatch-only: calls go through IDispatch by DispId, so these IDs must
    /// match the control's, whatever the declaration order.
    /// </summary>
    [ComImport, Guid("503E05D9-EAC6-478A-85D3-5268F4744970"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DFaceTracking
    {
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX, reserved for a control's About dialog.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StartCapture();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void StopCapture();
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Calibrate();
        /// <summary>
        /// Each property uses one DispId for both accessors; IDispatch tells get from set by the
        /// invoke flags.
        /// </summary>
        [DispId(4)]
        short FaceX { [DispId(4)] get; [DispId(4)] set; }
        /// <summary>
        /// Face coordinates and sizes are 16-bit signed values, limited to -32768 through 32767.
        /// </summary>
        [DispId(5)]
        short FaceY { [DispId(5)] get; [DispId(5)] set; }
        [DispId(6)]
        short FaceWidth { [DispId(6)] get; [DispId(6)] set; }
        [DispId(7)]
        short FaceHeight { [DispId(7)] get; [DispId(7)] set; }
        [DispId(8)]
        bool FacePresent { [DispId(8)] get; [DispId(8)] set; }
        [DispId(9)]
        bool DrawFaceRectangles { [DispId(9)] get; [DispId(9)] set; }
    }
}

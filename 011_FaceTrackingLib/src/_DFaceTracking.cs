namespace FaceTrackingLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 means dispatch-only: calls go through IDispatch by DispId, so these IDs must
    /// match the control's, whatever the declaration order.
    /// </summary>
    [ComImport, Guid("503E05D9-EAC6-478A-85D3-5268F4744970"), InterfaceType((short)2), TypeLibType((short)0x1000)]
    public interface _DFaceTracking
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StartCapture();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void StopCapture();
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Calibrate();
    }
}

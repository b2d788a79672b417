namespace FaceTrackingLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The control's event source interface; it declares no events.
    /// </summary>
    [ComImport, Guid("184101A4-1A9B-4F1F-BE74-5D3359BDEA06"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DFaceTrackingEvents
    {
    }
}

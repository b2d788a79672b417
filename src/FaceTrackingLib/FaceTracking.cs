namespace FaceTrackingLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Class interface of FaceTrackingClass; it shares the Guid of its default interface.
    /// </summary>
    [ComImport, Guid("503E05D9-EAC6-478A-85D3-5268F4744970"), CoClass(typeof(FaceTrackingClass))]
    public interface FaceTracking : _DFaceTracking, _DFaceTrackingEvents_Event
    {
    }
}

namespace FaceTrackingLib
{
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_DFaceTrackingEvents), typeof(_DFaceTrackingEvents_EventProvider)), TypeLibType((short)16), ComVisible(false)]
    public interface _DFaceTrackingEvents_Event
    {
    }
}

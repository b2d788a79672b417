/*
 * Event view of the control's source interface, which declares no events to subscribe to.
 */
namespace FaceTrackingLib
{
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_DFaceTrackingEvents), typeof(_DFaceTrackingEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface _DFaceTrackingEvents_Event
    {
    }
}

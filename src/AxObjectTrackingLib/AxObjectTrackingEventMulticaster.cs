/*
 * Implements the _DObjectTrackingEvents interface and keeps the AxObjectTracking instance given to
 * its constructor as its parent.
 */
using ObjectTrackingLib;
namespace AxObjectTrackingLib
{
    public class AxObjectTrackingEventMulticaster : _DObjectTrackingEvents
    {

        private AxObjectTracking parent;

        public AxObjectTrackingEventMulticaster(AxObjectTracking parent)
        {
            this.parent = parent;
        }
    }
}

namespace AxLaserPointerTrackingLib
{
    public class AxLaserPointerTrackingEventMulticaster :
                    LaserPointerTrackingLib._DLaserPointerTrackingEvents
    {
        /// <summary>
        /// Owning wrapper control; assigned only in the constructor, never replaced.
        /// </summary>
        AxLaserPointerTracking parent;
        public AxLaserPointerTrackingEventMulticaster(AxLaserPointerTracking parent)
        {
            this.parent = parent;
        }
    }
}

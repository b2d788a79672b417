namespace FaceTrackingLib
{
    using System.Runtime.InteropServices;

    /// <summary>Helper class that handles incoming event notifications from connection points.</summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DFaceTrackingEvents_SinkHelper : _DFaceTrackingEvents
    {
        /// <summary>
        /// Cookie identifying this sink's connection; zero before any connection.
        /// </summary>
        public int m_dwCookie;

        internal _DFaceTrackingEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }
}

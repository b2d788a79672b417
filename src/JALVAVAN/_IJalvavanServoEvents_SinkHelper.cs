namespace JALVAVAN {
    using System;
    using System.Runtime.InteropServices;
    /// <summary>
    ///    Sink helper is a sink implementation that can be used to sink events 
    ///    from connectionpoint. Sink helper can be used to sink events without
    ///    implementing a full .NET interface for a particular event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanServoEvents_SinkHelper : JALVAVAN._IJalvavanServoEvents {
        
        /// <summary>
        /// Cookie returned when this sink is attached to a connection point; zero means not
        /// currently advised, and the same value must be passed back to detach.
        /// </summary>
        public int m_dwCookie;
        
        public JALVAVAN._IJalvavanServoEvents_OnErrorEventHandler m_OnErrorDelegate;
        
        public JALVAVAN._IJalvavanServoEvents_OnDetachEventHandler m_OnDetachDelegate;
        
        /// <summary>
        /// Called by the device object through the event interface; the description and code are
        /// passed through unchanged to the registered handler.
        /// </summary>
        public void OnError(string Description, int ErrorCode) {
            // A notification for which no handler is registered is dropped silently, so the device
            // can raise any event on the interface without the caller subscribing to all of them.
            if ((this.m_OnErrorDelegate != null)) {
                this.m_OnErrorDelegate(Description, ErrorCode);
            }
        }
        
        public void OnDetach() {
            if ((this.m_OnDetachDelegate != null)) {
                this.m_OnDetachDelegate();
            }
        }
        
        /// <summary>
        /// Every handler starts null, so no event is forwarded until the owner assigns the matching
        /// delegate field.
        /// </summary>
        internal _IJalvavanServoEvents_SinkHelper() {
            this.m_dwCookie = 0;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }
    }
}

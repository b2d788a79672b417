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
    /// <summary>
    ///    Sink helper is a sink implementation that can be used to sink events 
    ///    from connectionpoint. Sink helper can be used to sink events without
    ///    implementing a full .NET interface for a particular event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanRFIDEvents_SinkHelper : JALVAVAN._IJalvavanRFIDEvents {
        
        /// <summary>
        /// Zero until the sink is advised; the nonzero cookie identifies this sink when it is later
        /// unadvised.
        /// </summary>
        public int m_dwCookie;
        
        public JALVAVAN._IJalvavanRFIDEvents_OnTagEventHandler m_OnTagDelegate;
        
        public JALVAVAN._IJalvavanRFIDEvents_OnErrorEventHandler m_OnErrorDelegate;
        
        public JALVAVAN._IJalvavanRFIDEvents_OnDetachEventHandler m_OnDetachDelegate;
        
        /// <summary>
        /// Forwards each tag read as the string the reader supplies; nothing is forwarded when no
        /// tag handler is set.
        /// </summary>
        public void OnTag(string TagValue) {
            if ((this.m_OnTagDelegate != null)) {
                this.m_OnTagDelegate(TagValue);
            }
        }
        
        public void OnError(string Description, int ErrorCode) {
            if ((this.m_OnErrorDelegate != null)) {
                this.m_OnErrorDelegate(Description, ErrorCode);
            }
        }
        
        public void OnDetach() {
            if ((this.m_OnDetachDelegate != null)) {
                this.m_OnDetachDelegate();
            }
        }
        
        internal _IJalvavanRFIDEvents_SinkHelper() {
            this.m_dwCookie = 0;
            m_OnTagDelegate = null;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }
    }
    /// <summary>
    ///    Sink helper is a sink implementation that can be used to sink events 
    ///    from connectionpoint. Sink helper can be used to sink events without
    ///    implementing a full .NET interface for a particular event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanMotorControlEvents_SinkHelper : JALVAVAN._IJalvavanMotorControlEvents {
        
        /// <summary>
        /// Zero until advised; holds the connection point cookie needed to detach this sink.
        /// </summary>
        public int m_dwCookie;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnTorqueChangeEventHandler m_OnTorqueChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnMotorChangeEventHandler m_OnMotorChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnInputChangeEventHandler m_OnInputChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnErrorEventHandler m_OnErrorDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnDetachEventHandler m_OnDetachDelegate;
        
        public void OnTorqueChange(int Index, int Value) {
            if ((this.m_OnTorqueChangeDelegate != null)) {
                this.m_OnTorqueChangeDelegate(Index, Value);
            }
        }
        
        public void OnMotorChange(int Index, int Value) {
            if ((this.m_OnMotorChangeDelegate != null)) {
                this.m_OnMotorChangeDelegate(Index, Value);
            }
        }
        
        /// <summary>
        /// Unlike the torque and motor notifications, the input value arrives as a bool, so its
        /// handler takes (int, bool) rather than (int, int).
        /// </summary>
        public void OnInputChange(int Index, bool Value) {
            if ((this.m_OnInputChangeDelegate != null)) {
                this.m_OnInputChangeDelegate(Index, Value);
            }
        }
        
        public void OnError(string Description, int ErrorCode) {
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
        /// All five handlers start null; each notification type stays unforwarded until its own
        /// delegate is assigned.
        /// </summary>
        internal _IJalvavanMotorControlEvents_SinkHelper() {
            this.m_dwCookie = 0;
            m_OnTorqueChangeDelegate = null;
            m_OnMotorChangeDelegate = null;
            m_OnInputChangeDelegate = null;
            m_OnErrorDelegate = null;
            m_OnDetachDelegate = null;
        }
    }
}

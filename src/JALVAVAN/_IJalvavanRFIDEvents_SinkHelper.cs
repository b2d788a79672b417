namespace JALVAVAN {
    using System;
    using System.Runtime.InteropServices;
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
}

/*
 * Receives motor-control callbacks through _IJalvavanMotorControlEvents and hands each one to the
 * delegate field for the same event. When that field is null, the call does nothing. The delegate
 * fields are public so whoever creates the sink can fill one after construction. The providers
 * shown here fill exactly one delegate per sink and leave the others null. All arguments pass
 * through unchanged, and the cookie field holds the number that a later Unadvise needs.
 */
namespace JALVAVAN {
    using System;
    using System.Runtime.InteropServices;
    /// <summary>
    ///    Sink helper is a sink implementation that can be used to sink events 
    ///    from connectionpoint. Sink helper can be used to sink events without
    ///    implementing a full .NET interface for a particular event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanMotorControlEvents_SinkHelper : JALVAVAN._IJalvavanMotorControlEvents {
        
        /// <summary>
        /// Stays zero until Advise writes the connection cookie into it. A sink that was never
        /// connected still reads zero.
        /// </summary>
        public int m_dwCookie;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnTorqueChangeEventHandler m_OnTorqueChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnMotorChangeEventHandler m_OnMotorChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnInputChangeEventHandler m_OnInputChangeDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnErrorEventHandler m_OnErrorDelegate;
        
        public JALVAVAN._IJalvavanMotorControlEvents_OnDetachEventHandler m_OnDetachDelegate;
        
        /// <summary>
        /// Index and Value are not range-checked here, so whatever the device reports reaches the
        /// handler as it came.
        /// </summary>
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
        /// The input value is a bool, unlike the int values of the torque and motor callbacks, so
        /// this event uses its own delegate type.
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
        /// These are the values the fields would hold by default anyway. A new sink forwards
        /// nothing until a delegate is assigned.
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

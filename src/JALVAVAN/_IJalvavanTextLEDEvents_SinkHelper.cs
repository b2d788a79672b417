/*
 * Delivers error and detach callbacks to the delegates in its two public fields. A null field
 * means the callback has no effect.
 */
namespace JALVAVAN {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanTextLEDEvents_SinkHelper : _IJalvavanTextLEDEvents {
        
        public _IJalvavanTextLEDEvents_OnErrorEventHandler m_OnErrorDelegate = null;
        
        public _IJalvavanTextLEDEvents_OnDetachEventHandler m_OnDetachDelegate = null;
        
        /// <summary>
        /// As in the other sink classes, nothing here reads this value after the constructor sets
        /// it to zero.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Description and SCODE reach the handler exactly as received, with no check or
        /// translation of the code.
        /// </summary>
        public void OnError(string Description, int SCODE) {
            _IJalvavanTextLEDEvents_OnErrorEventHandler handler = this.m_OnErrorDelegate;
            if ((handler != null)) {
                handler(Description, SCODE);
            }
        }
        
        public void OnDetach() {
            _IJalvavanTextLEDEvents_OnDetachEventHandler handler = this.m_OnDetachDelegate;
            if ((handler != null)) {
                handler();
            }
        }
        
        internal _IJalvavanTextLEDEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnErrorDelegate = null;
            this.m_OnDetachDelegate = null;
        }
    }
}

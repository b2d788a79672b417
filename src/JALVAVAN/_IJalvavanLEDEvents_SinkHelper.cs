/*
 * Passes error and detach notifications to the delegates held in the class's two public fields,
 * and does nothing for a notification whose field is null.
 */
namespace JALVAVAN {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanLEDEvents_SinkHelper : _IJalvavanLEDEvents {
        
        public _IJalvavanLEDEvents_OnErrorEventHandler m_OnErrorDelegate = null;
        
        public _IJalvavanLEDEvents_OnDetachEventHandler m_OnDetachDelegate = null;
        
        /// <summary>
        /// The constructor sets this to 0, and nothing else in this class reads or writes it.
        /// </summary>
        public int m_dwCookie;
        
        public void OnError(string Description, int SCODE) {
            // The handler is read once, so the null check and the invocation always use the same
            // delegate.
            _IJalvavanLEDEvents_OnErrorEventHandler handler = this.m_OnErrorDelegate;
            if ((handler != null)) {
                handler(Description, SCODE);
            }
        }
        
        public void OnDetach() {
            _IJalvavanLEDEvents_OnDetachEventHandler handler = this.m_OnDetachDelegate;
            if ((handler != null)) {
                handler();
            }
        }
        
        internal _IJalvavanLEDEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnErrorDelegate = null;
            this.m_OnDetachDelegate = null;
        }
    }
}

/*
 * Forwards four kinds of encoder event calls (position change, input change, error and detach) to
 * whichever delegate is stored in the matching public field, passing the arguments through
 * unchanged. Each field starts null, and an event that arrives while its field is null is dropped
 * silently.
 */
namespace JALVAVAN {
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None keeps COM from seeing a generated class interface, so callers reach
    /// the object only through the event interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanEncoderEvents_SinkHelper : _IJalvavanEncoderEvents {
        
        public _IJalvavanEncoderEvents_OnPositionChangeEventHandler m_OnPositionChangeDelegate = null;
        
        public _IJalvavanEncoderEvents_OnInputChangeEventHandler m_OnInputChangeDelegate = null;
        
        public _IJalvavanEncoderEvents_OnErrorEventHandler m_OnErrorDelegate = null;
        
        public _IJalvavanEncoderEvents_OnDetachEventHandler m_OnDetachDelegate = null;
        
        public int m_dwCookie;
        
        public void OnPositionChange(int Index, int Time, int EncoderDisplacement) {
            // Reading the field into a local first means that if another thread sets it to null
            // between the check and the call, no null dereference can occur.
            _IJalvavanEncoderEvents_OnPositionChangeEventHandler handler = this.m_OnPositionChangeDelegate;
            if ((handler != null)) {
                handler(Index, Time, EncoderDisplacement);
            }
        }
        
        public void OnInputChange(int Index, bool NewState) {
            _IJalvavanEncoderEvents_OnInputChangeEventHandler handler = this.m_OnInputChangeDelegate;
            if ((handler != null)) {
                handler(Index, NewState);
            }
        }
        
        public void OnError(string Description, int SCODE) {
            _IJalvavanEncoderEvents_OnErrorEventHandler handler = this.m_OnErrorDelegate;
            if ((handler != null)) {
                handler(Description, SCODE);
            }
        }
        
        public void OnDetach() {
            _IJalvavanEncoderEvents_OnDetachEventHandler handler = this.m_OnDetachDelegate;
            if ((handler != null)) {
                handler();
            }
        }
        
        internal _IJalvavanEncoderEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnPositionChangeDelegate = null;
            this.m_OnInputChangeDelegate = null;
            this.m_OnErrorDelegate = null;
            this.m_OnDetachDelegate = null;
        }
    }
}

/*
 * Relays move, button-up and button-down calls, plus error and detach, each to the delegate in its
 * own public field. The three button and movement events share one signature of a button value and
 * X and Y, passed on as received. An event whose field is null is ignored. Fields can be replaced
 * at any time, and each event uses whichever delegate is stored when it arrives.
 */
namespace JALVAVAN {
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
    
    
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _IJalvavanMarmotEvents_SinkHelper : _IJalvavanMarmotEvents {
        
        public _IJalvavanMarmotEvents_OnMoveEventHandler m_OnMoveDelegate = null;
        
        public _IJalvavanMarmotEvents_OnButtonUpEventHandler m_OnButtonUpDelegate = null;
        
        public _IJalvavanMarmotEvents_OnButtonDownEventHandler m_OnButtonDownDelegate = null;
        
        public _IJalvavanMarmotEvents_OnErrorEventHandler m_OnErrorDelegate = null;
        
        public _IJalvavanMarmotEvents_OnDetachEventHandler m_OnDetachDelegate = null;
        
        public int m_dwCookie;
        
        public void OnMove(int Button, int X, int Y) {
            // Copying to a local makes the null check and the call use the same delegate even if
            // another thread reassigns the field meanwhile.
            _IJalvavanMarmotEvents_OnMoveEventHandler handler = this.m_OnMoveDelegate;
            if ((handler != null)) {
                handler(Button, X, Y);
            }
        }
        
        public void OnButtonUp(int Button, int X, int Y) {
            _IJalvavanMarmotEvents_OnButtonUpEventHandler handler = this.m_OnButtonUpDelegate;
            if ((handler != null)) {
                handler(Button, X, Y);
            }
        }
        
        public void OnButtonDown(int Button, int X, int Y) {
            _IJalvavanMarmotEvents_OnButtonDownEventHandler handler = this.m_OnButtonDownDelegate;
            if ((handler != null)) {
                handler(Button, X, Y);
            }
        }
        
        public void OnError(string Description, int SCODE) {
            _IJalvavanMarmotEvents_OnErrorEventHandler handler = this.m_OnErrorDelegate;
            if ((handler != null)) {
                handler(Description, SCODE);
            }
        }
        
        public void OnDetach() {
            _IJalvavanMarmotEvents_OnDetachEventHandler handler = this.m_OnDetachDelegate;
            if ((handler != null)) {
                handler();
            }
        }
        
        /// <summary>
        /// The field initializers already set these values. The constructor repeats them, so a new
        /// sink starts with no handlers and a zero cookie.
        /// </summary>
        internal _IJalvavanMarmotEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnMoveDelegate = null;
            this.m_OnButtonUpDelegate = null;
            this.m_OnButtonDownDelegate = null;
            this.m_OnErrorDelegate = null;
            this.m_OnDetachDelegate = null;
        }
    }
}

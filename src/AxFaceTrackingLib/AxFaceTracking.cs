/*
 * Wraps a face-tracking COM control for a Windows Forms host. The constructor passes the control's
 * class ID to the base host. AttachInterfaces casts the object from GetOcx to _DFaceTracking and
 * stores it in ocx. CreateSink then connects an event multicaster to the control's
 * _DFaceTrackingEvents connection point, and DetachSink later disconnects it through the stored
 * cookie. Every property and method forwards straight to ocx once it is set, and throws
 * InvalidActiveXStateException while it is null. Warning 1591, missing XML documentation on public
 * members, is silenced for the whole file.
 */
#pragma warning disable 1591

namespace AxFaceTrackingLib {
    
    
    /// <summary>
    /// This GUID and the string passed to the base constructor are the same class ID and must be
    /// kept identical.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{2f4a2da4-2ad8-443d-b739-8472e31133e0}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxFaceTracking : Stubs.AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds; every member tests it first, so a failed cast
        /// leaves the whole wrapper throwing InvalidActiveXStateException on each use.
        /// </summary>
        private FaceTrackingLib._DFaceTracking ocx;
        
        /// <summary>
        /// Receives the control's events on behalf of this wrapper; created in CreateSink and
        /// registered with the connection point through the cookie.
        /// </summary>
        private AxFaceTrackingEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle on the event connection made in CreateSink; DetachSink disconnects through it,
        /// and it stays null if CreateSink failed.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxFaceTracking() : 
                base("2f4a2da4-2ad8-443d-b739-8472e31133e0") {
            // Routes the base host's about-box request to AboutBox below, which itself throws if
            // the control has not been attached yet.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// The DispId values 4 to 9 give each property's dispatch ID on the control; Hidden keeps
        /// the designer from writing them into form code, so they are only read or set at run time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FaceX {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Geometry values cross as 16-bit shorts, so each ranges from -32768 to 32767 and
                // is passed through unchecked in both directions.
                return this.ocx.FaceX;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FaceX = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FaceY {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FaceY;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FaceY = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FaceWidth {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FaceWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FaceWidth = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FaceHeight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FaceHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FaceHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FaceHeight = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool FacePresent {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FacePresent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FacePresent;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FacePresent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FacePresent = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DrawFaceRectangles {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawFaceRectangles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DrawFaceRectangles;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawFaceRectangles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DrawFaceRectangles = value;
            }
        }
        
        /// <summary>
        /// Calibrate, StopCapture and StartCapture only forward to the control; the wrapper tracks
        /// no capture state and enforces no order between them.
        /// </summary>
        public virtual void Calibrate() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Calibrate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Calibrate();
        }
        
        public virtual void StopCapture() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StopCapture();
        }
        
        public virtual void StartCapture() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StartCapture();
        }
        
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Creates the multicaster and subscribes it to _DFaceTrackingEvents on ocx, so it relies
        /// on AttachInterfaces having set ocx first; any exception is swallowed, leaving cookie
        /// null and no events raised through this wrapper.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxFaceTrackingEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(FaceTrackingLib._DFaceTrackingEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Disconnects the event sink; if CreateSink never produced a cookie, the resulting
        /// exception is caught and the call does nothing.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Obtains the control object and casts it to _DFaceTracking; if GetOcx or the cast throws,
        /// ocx keeps its previous value, which is null on the first attach.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((FaceTrackingLib._DFaceTracking)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }
}

#pragma warning restore 1591

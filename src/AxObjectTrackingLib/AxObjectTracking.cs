#pragma warning disable 1591

namespace AxObjectTrackingLib {
    
    
    /// <summary>
    /// The host creates the control from this class id, and DesignTimeVisible(true) lets the
    /// designer show the control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{3b6dd1dd-a143-4c6a-9bd8-b0296161c69c}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxObjectTracking : Stubs.AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds, so every member checks it and throws
        /// InvalidActiveXStateException instead of calling through a null reference.
        /// </summary>
        private ObjectTrackingLib._DObjectTracking ocx;
        
        /// <summary>
        /// Sink object handed to the connection point in CreateSink, constructed with this wrapper
        /// as its parent.
        /// </summary>
        private AxObjectTrackingEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set only when CreateSink connects. If that fails it stays null, and DetachSink's
        /// Disconnect call throws, which is caught and ignored.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// The string passed to the base constructor must match the ClsidAttribute GUID.
        /// </summary>
        public AxObjectTracking() : 
                base("3b6dd1dd-a143-4c6a-9bd8-b0296161c69c") {
            // AboutBox is registered here but throws InvalidActiveXStateException if invoked
            // before ocx is set.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// DispId 4 names this property in the control's dispatch interface. Hidden keeps the
        /// designer from serializing it, so form designer code never sets it and it is only read or
        /// written at run time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ObjectX {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjectX;
            }
            // The setter passes any short through unchanged with no range check, so a value such
            // as -1 reaches the control as is.
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjectX = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ObjectY {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjectY;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjectY = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ObjectWidth {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjectWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjectWidth = value;
            }
        }
        
        /// <summary>
        /// ObjectHeight and ObjectWidth are shorts too, limited to -32768..32767 by the type alone.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ObjectHeight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjectHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjectHeight = value;
            }
        }
        
        /// <summary>
        /// The angle is passed through as a float with no unit conversion; its units are the
        /// control's.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual float ObjectAngle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjectAngle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjectAngle = value;
            }
        }
        
        /// <summary>
        /// The exception's MethodInvoke kind, rather than PropertyGet or PropertySet, tells the
        /// caller that a method call failed.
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
        
        /// <summary>
        /// No capture state is tracked in this wrapper, so repeated StartCapture calls, or
        /// StopCapture without a start, go straight to the control.
        /// </summary>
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
        /// Failures are swallowed, so the wrapper still works but raises no events.
        /// </summary>
        protected override void CreateSink() {
            // The multicaster is built before the cookie so the connection point receives a
            // finished sink object.
            try {
                this.eventMulticaster = new AxObjectTrackingEventMulticaster(this);
                // The event interface type tells the cookie which connection point to ask ocx for.
                // If the control has none for it, the constructor throws and cookie stays null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(ObjectTrackingLib._DObjectTrackingEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // If GetOcx returns an object that does not implement _DObjectTracking, the cast
                // throws InvalidCastException, which is caught, so ocx stays null.
                this.ocx = ((ObjectTrackingLib._DObjectTracking)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }
}

#pragma warning restore 1591

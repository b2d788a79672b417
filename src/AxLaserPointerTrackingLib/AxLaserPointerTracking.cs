/*
 * Wraps a COM ActiveX control, identified by a fixed CLSID, as a Windows Forms control, so .NET
 * code can read and set the laser and cursor coordinates and bounds and can start or stop capture.
 * AttachInterfaces casts the object from GetOcx to the control's dispatch interface and stores it
 * in ocx. Every property and method then forwards to that field, and each throws
 * InvalidActiveXStateException while the field is still null. CreateSink connects the control's
 * event interface to a multicaster through a connection point cookie, and DetachSink disconnects
 * it. All three hooks swallow exceptions, so a failure leaves ocx or cookie unset rather than
 * raising an error.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel;
using Microsoft.Win32;
using LaserPointerTrackingLib;

#pragma warning disable 1591

namespace AxLaserPointerTrackingLib
{
    /// <summary>
    /// The Clsid attribute and the string passed to the base constructor carry the same GUID, so
    /// the designer and the runtime host create the same COM class.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{bde76b7a-f2e2-47e2-8bd7-837a1559a7ad}")]
    public class AxLaserPointerTracking
        : Stubs.AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces succeeds; every member checks it before forwarding a
        /// call.
        /// </summary>
        private LaserPointerTrackingLib._DLaserPointerTracking ocx;

        private AxLaserPointerTrackingEventMulticaster eventMulticaster;

        /// <summary>
        /// Set only when CreateSink completes, and the only handle DetachSink uses to undo the
        /// event connection.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        public AxLaserPointerTracking() :
                base("bde76b7a-f2e2-47e2-8bd7-837a1559a7ad")
        {
            // Registers AboutBox so the host can show the control's about box, which in turn
            // forwards to the COM object once it is attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        #region Properties

        /// <summary>
        /// Hidden serialization keeps the designer from writing this live value into generated form
        /// code. DispId 1 ties the property to the matching dispatch member of the COM interface.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual int LaserX
        {
            get
            {
                // Reading before the control is attached fails with an exception that names the
                // property and the kind of access (get or set), rather than with a
                // NullReferenceException.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LaserX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LaserX;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LaserX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LaserX = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual int LaserY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LaserY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LaserY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LaserY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LaserY = value;
            }
        }

        /// <summary>
        /// This property and the next three (DispIds 5 to 8) follow the same guarded forwarding
        /// pattern as LaserX and pass int values straight through unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual int BoundsLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BoundsLeft;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BoundsLeft = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        public virtual int BoundsRight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BoundsRight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BoundsRight = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        public virtual int BoundsTop
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BoundsTop;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BoundsTop = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        public virtual int BoundsBottom
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BoundsBottom;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundsBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BoundsBottom = value;
            }
        }

        /// <summary>
        /// Unlike the int laser and bounds values, the cursor coordinates are float, and they are
        /// passed to and from the COM object without conversion.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        public virtual float CursorX
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CursorX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CursorX;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CursorX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CursorX = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(10)]
        public virtual float CursorY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CursorY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CursorY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CursorY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CursorY = value;
            }
        }
        #endregion

        #region Methods

        /// <summary>
        /// Forwards to the COM object with no local state, so any effect of stopping capture
        /// depends entirely on the control.
        /// </summary>
        public virtual void StopCapture()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StopCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StopCapture();
        }

        /// <summary>
        /// Needs an attached control; called earlier, it throws InvalidActiveXStateException tagged
        /// as a method invocation.
        /// </summary>
        public virtual void StartCapture()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StartCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StartCapture();
        }

        /// <summary>
        /// The delegate registered in the constructor points here, so an about-box request from the
        /// host reaches the same null check.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        #endregion

        #region Event Methods
        /// <summary>
        /// Reads this.ocx, so it depends on AttachInterfaces having run first. Any exception,
        /// including one from a null or failed connection, is discarded and leaves cookie unset.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxLaserPointerTrackingEventMulticaster(this);
                // Subscribes the multicaster to the control's connection point for the events
                // interface. The cookie keeps that subscription so it can be released later.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(LaserPointerTrackingLib._DLaserPointerTrackingEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Reverses CreateSink. If no cookie was created, calling Disconnect throws and the catch
        /// discards the exception, so detaching never raises an error.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        #endregion

        #region Handlers
        /// <summary>
        /// The only place ocx is assigned. If GetOcx returns an object that does not implement the
        /// dispatch interface, the failed cast is swallowed and ocx stays null, so later member
        /// calls throw InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((LaserPointerTrackingLib._DLaserPointerTracking)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        #endregion
    }

    #region AxHost Event Multicaster
    /// <summary>
    /// Implements the COM events interface so that an instance can be passed as the sink when the
    /// connection point cookie is created.
    /// </summary>
    [System.ComponentModel.TypeConverterAttribute(typeof(System.ComponentModel.ExpandableObjectConverter))]
    public class AxLaserPointerTrackingEventMulticaster
        : LaserPointerTrackingLib._DLaserPointerTrackingEvents
    {
        /// <summary>
        /// A back-reference to the wrapper control that created this sink in CreateSink.
        /// </summary>
        private AxLaserPointerTracking parent;

        public AxLaserPointerTrackingEventMulticaster(AxLaserPointerTracking parent)
        {
            this.parent = parent;
        }
    }
    #endregion
}

#pragma warning restore 1591

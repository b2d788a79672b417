#pragma warning disable 1591

namespace JALVAVAN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class JalvavanAdvancedServoClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-00000000000C")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanAdvancedServoEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class JalvavanAdvancedServoClass : IJalvavanAdvancedServo, JalvavanAdvancedServo, _IJalvavanAdvancedServoEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// This public Open and the explicit IJalvavan.Open further down reach the same COM object.
        /// A C# caller that leaves out SerialNumber passes 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// This method is explicit, so it can be reached only through an IJalvavanAdvancedServo
        /// reference. FRestricted hides it from macro and scripting clients.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavanAdvancedServo.OnDetach();
        
        /// <summary>
        /// get_MaxVelocity and set_MaxVelocity share DispId 32752 because they are the get and put
        /// halves of one indexed COM property. A late-bound caller tells them apart by invoke kind,
        /// not by number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32752)]
        public virtual extern float get_MaxVelocity([In()] int Index);
        
        /// <summary>
        /// The new value pVal comes after Index, as in the COM put signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32752)]
        public virtual extern void set_MaxVelocity([In()] int Index, [In()] float pVal);
        
        /// <summary>
        /// This Acceleration is a float with a setter under DispId 32753. The accelerometer class
        /// has a read-only double under 32755, so code shared between the two classes cannot assume
        /// one signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32753)]
        public virtual extern float get_Acceleration([In()] int Index);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32753)]
        public virtual extern void set_Acceleration([In()] int Index, [In()] float pVal);
        
        /// <summary>
        /// In COM interop a bool parameter or return is marshalled as VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32754)]
        public virtual extern bool get_MotorEnabled([In()] int Index);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32754)]
        public virtual extern void set_MotorEnabled([In()] int Index, [In()] bool pVal);
        
        /// <summary>
        /// The IJalvavan members from here down repeat those in JalvavanAccelerometerClass line for
        /// line. Any change to IJalvavan has to be repeated in every board class.
        /// </summary>
        extern string JALVAVAN.IJalvavan.DeviceType
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        extern int JALVAVAN.IJalvavan.SerialNumber
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Tag is the only IJalvavan property with a setter, in this class as in the others.
        /// </summary>
        extern object JALVAVAN.IJalvavan.Tag
        {
            // MarshalAs Struct marshals Tag as a VARIANT, so any value that fits in a VARIANT can
            // be stored and read back.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            
            // The value is marked [In] only: it goes to the object, and nothing is copied back to
            // the caller.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        extern bool JALVAVAN.IJalvavan.IsAttached
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        extern float JALVAVAN.IJalvavan.DeviceVersion
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        extern string JALVAVAN.IJalvavan.LibraryVersion
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// This explicit Open must keep the same parameters as the public Open, including the
        /// optional SerialNumber.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavan.OnDetach();
        
        /// <summary>
        /// The events of _IJalvavanAdvancedServoEvents_Event, hooked up through the COM connection
        /// point. C# allows no method and event of one name in a class, so the OnDetach method
        /// above is implemented explicitly.
        /// </summary>
        public virtual extern event _IJalvavanAdvancedServoEvents_OnDetachEventHandler OnDetach;
        /// <summary>
        /// Adding a handler to this extern event connects it to the control's connection point for
        /// the source interface.
        /// </summary>
        public virtual extern event _IJalvavanAdvancedServoEvents_OnErrorEventHandler OnError;
        /// <summary>
        /// OnPositionChange is the event that sets this board apart, taking the place of the
        /// accelerometer's OnAccelerationChange.
        /// </summary>
        public virtual extern event _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler OnPositionChange;
    }
}
#pragma warning restore 1591

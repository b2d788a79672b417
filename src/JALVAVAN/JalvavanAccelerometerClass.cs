#pragma warning disable 1591

namespace JALVAVAN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class JalvavanAccelerometerClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-000000000011")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanAccelerometerEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class JalvavanAccelerometerClass : IJalvavanAccelerometer, JalvavanAccelerometer, _IJalvavanAccelerometerEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// Open is declared both here and as an explicit IJalvavan member further down, and both
        /// reach the same COM object. DispId 32775 must match the type library, because late-bound
        /// callers invoke Open by that number and not by name. A C# caller that leaves out
        /// SerialNumber passes 0, since OptionalAttribute without a default value supplies the
        /// type's default.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// The TypeLibFunc flag FRestricted is carried over from the type
        /// library. It marks OnDetach as not meant for macro or scripting clients. The call takes
        /// no arguments and returns nothing to check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavanAccelerometer.OnDetach();
        
        /// <summary>
        /// The accelerometer reports acceleration per Index as a double under DispId 32755. The
        /// advanced servo uses a float under 32753 and the stepper an int under 32752 for a member
        /// of the same name, so code shared between boards cannot assume one type or one DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32755)]
        public virtual extern double get_Acceleration([In()] int Index);
        
        /// <summary>
        /// This is an explicit IJalvavan member, so it is reached only through an IJalvavan
        /// reference; the class declares no public DeviceType. The BStr return is converted to a
        /// managed string by the interop marshaller.
        /// </summary>
        extern string JALVAVAN.IJalvavan.DeviceType
        {
            // The MarshalAs on the return value applies only to this getter. A setter added later
            // would need its own parameter attribute.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// SerialNumber has only a getter here. A particular board is chosen by passing its number
        /// to Open, not by assigning this property.
        /// </summary>
        extern int JALVAVAN.IJalvavan.SerialNumber
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Tag crosses the COM boundary as a VARIANT, which is what UnmanagedType.Struct means on
        /// an object. Only values the interop marshaller can convert to a VARIANT can be stored.
        /// </summary>
        extern object JALVAVAN.IJalvavan.Tag
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            
            // The In attribute makes the value travel one way, into the library. Nothing the
            // library does to it is copied back to the caller's object.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// IsAttached has only a getter, so attachment state belongs to the library. A bool in a
        /// COM interop signature is marshalled as VARIANT_BOOL by default.
        /// </summary>
        extern bool JALVAVAN.IJalvavan.IsAttached
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// DeviceVersion comes back as a float. Widening it to double or comparing it with == can
        /// show float rounding differences.
        /// </summary>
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
        /// The explicit Open has no DispId of its own; dispatch for it follows the IJalvavan
        /// declaration. Its parameter list, including the optional SerialNumber, must stay the same
        /// as the public Open above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// The FRestricted flag on this explicit OnDetach matches the OnDetach above, and the
        /// two should be kept in step.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavan.OnDetach();
        
        /// <summary>
        /// The events of _IJalvavanAccelerometerEvents_Event, hooked up through the COM connection
        /// point. C# allows no method and event of one name in a class, so the OnDetach method
        /// above is implemented explicitly.
        /// </summary>
        public virtual extern event _IJalvavanAccelerometerEvents_OnDetachEventHandler OnDetach;
        public virtual extern event _IJalvavanAccelerometerEvents_OnErrorEventHandler OnError;
        public virtual extern event _IJalvavanAccelerometerEvents_OnAccelerationChangeEventHandler OnAccelerationChange;
    }
}
#pragma warning restore 1591

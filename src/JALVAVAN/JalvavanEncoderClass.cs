/*
 * Binds the encoder board's COM class for .NET callers. The attributes mark it as an imported
 * coclass identified by its Guid, so creating it makes the runtime create the library's object,
 * and each extern member has no managed body but forwards to that object. Events come from the
 * _IJalvavanEncoderEvents source interface named in ComSourceInterfaces, whose string is a list
 * ended by a double null. The IJalvavan members are explicit implementations, reachable only
 * through an IJalvavan reference, while Open and get_InputState are public.
 */
#pragma warning disable 1591

namespace JALVAVAN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class JalvavanEncoderClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-00000000000E")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanEncoderEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class JalvavanEncoderClass : IJalvavanEncoder, JalvavanEncoder, _IJalvavanEncoderEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// Open takes Locked and an optional SerialNumber; the Optional flag is metadata only, and
        /// this declaration gives no default value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// InputState is exposed as a getter method because it takes an Index; DispId 104 is what a
        /// late-bound call uses, so it must match the library.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        public virtual extern bool get_InputState([In()] int Index);
        
        /// <summary>
        /// These IJalvavan members are the same set as in the other board classes and follow the
        /// same marshalling for strings, Tag and bool.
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
        /// Tag is marshalled as a VARIANT in both directions, so any value that fits in a VARIANT
        /// can be passed in and comes back as an object.
        /// </summary>
        extern object JALVAVAN.IJalvavan.Tag
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            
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
        
        /// <summary>
        /// DeviceVersion is returned as a float rather than a string, unlike LibraryVersion.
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// OnDetach is restricted in the type library and declared here only through IJalvavan, so
        /// a class reference does not show it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavan.OnDetach();
    }
}
#pragma warning restore 1591

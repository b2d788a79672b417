/*
 * Declares the managed face of the humidity sensor's COM class. ComImport and the Guid let the
 * runtime create the COM object, and each extern member is a call the runtime routes to that
 * object, so no member here has a managed body. The board's own Open is public. The shared
 * IJalvavan members are implemented explicitly, so they are reached only through an IJalvavan
 * reference. ComSourceInterfaces names _IJalvavanHumiditySensorEvents as the source interface, and
 * the four public events at the end subscribe to it.
 */
#pragma warning disable 1591

namespace JALVAVAN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class JalvavanHumiditySensorClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-000000000005")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanHumiditySensorEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class JalvavanHumiditySensorClass : IJalvavanHumiditySensor, JalvavanHumiditySensor, _IJalvavanHumiditySensorEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// The humidity sensor class declares only the shared members: Open, OnDetach and the
        /// IJalvavan block. No reading member appears on this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// FRestricted hides this method from macro and script callers, and .NET code reacts to a
        /// detach by subscribing to the OnDetach event.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavanHumiditySensor.OnDetach();
        
        /// <summary>
        /// The explicit IJalvavan block here is the same as in the other board classes. A
        /// humidity-specific member would be added above it, not inside it.
        /// </summary>
        extern string JALVAVAN.IJalvavan.DeviceType
        {
            // The device type comes back as a COM BSTR and is marshalled to a managed string.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// SerialNumber has only a getter, like IsAttached and DeviceVersion below, and Tag is the
        /// one IJalvavan property that can also be set.
        /// </summary>
        extern int JALVAVAN.IJalvavan.SerialNumber
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Tag is marshalled as a VARIANT in both directions, so it can hold any value a VARIANT
        /// can carry.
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
        /// This has the same signature as the public Open but is reached only through an IJalvavan
        /// reference, and SerialNumber is marked optional for COM callers that leave it out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// This is restricted like the sensor interface's own OnDetach above and, like it, is
        /// reached only by a cast to IJalvavan.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        extern void JALVAVAN.IJalvavan.OnDetach();
        
        /// <summary>
        /// The events of _IJalvavanHumiditySensorEvents_Event, hooked up through the COM connection
        /// point. C# allows no method and event of one name in a class, so the OnDetach method
        /// above is implemented explicitly.
        /// </summary>
        public virtual extern event _IJalvavanHumiditySensorEvents_OnDetachEventHandler OnDetach;
        public virtual extern event _IJalvavanHumiditySensorEvents_OnErrorEventHandler OnError;
        /// <summary>
        /// Temperature and humidity changes reach the client only through these events, since the
        /// class declares no member that reads either value.
        /// </summary>
        public virtual extern event _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler OnTemperatureChange;
        public virtual extern event _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler OnHumidityChange;
    }
}
#pragma warning restore 1591

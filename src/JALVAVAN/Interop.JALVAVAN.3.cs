#pragma warning disable 1591

namespace JALVAVAN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class JalvavanAccelerometerClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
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
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// The TypeLibFunc value 1 is TypeLibFuncFlags.FRestricted, carried over from the type
        /// library. It marks OnDetach as not meant for macro or scripting clients. The call takes
        /// no arguments and returns nothing to check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavanAccelerometer.OnDetach();
        
        /// <summary>
        /// The accelerometer reports acceleration per Index as a double under DispId 32755. The
        /// advanced servo uses a float under 32753 and the stepper an int under 32752 for a member
        /// of the same name, so code shared between boards cannot assume one type or one DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32755)))]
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
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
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
    
    /// <summary>
    /// Class JalvavanAdvancedServoClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-00000000000C")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanAdvancedServoEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class JalvavanAdvancedServoClass : IJalvavanAdvancedServo, JalvavanAdvancedServo, _IJalvavanAdvancedServoEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// Every board class and interface here declares Open under DispId 32775. That shared
        /// number lets code open any of the boards the same way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// OnDetach likewise uses DispId 32776 on every board, and it carries the same restricted
        /// flag each time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavanAdvancedServo.OnDetach();
        
        /// <summary>
        /// The MaxVelocity getter and setter share DispId 32752. A COM property get and put use one
        /// DISPID and differ only by invoke kind, so renumbering one without the other breaks
        /// late-bound access.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32752)))]
        public virtual extern float get_MaxVelocity([In()] int Index);
        
        /// <summary>
        /// The setter takes Index first and the new value last as pVal. This is the COM
        /// property-put order, where the value is always the final argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32752)))]
        public virtual extern void set_MaxVelocity([In()] int Index, [In()] float pVal);
        
        /// <summary>
        /// Servo acceleration is a float per Index under DispId 32753. A double from the
        /// accelerometer passed here must be narrowed, and precision beyond float is lost.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32753)))]
        public virtual extern float get_Acceleration([In()] int Index);
        
        /// <summary>
        /// This setter is paired with get_Acceleration above through the shared DispId 32753.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32753)))]
        public virtual extern void set_Acceleration([In()] int Index, [In()] float pVal);
        
        /// <summary>
        /// MotorEnabled is a per-Index flag read and written as a bool, which crosses the boundary
        /// as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32754)))]
        public virtual extern bool get_MotorEnabled([In()] int Index);
        
        /// <summary>
        /// This setter shares DispId 32754 with get_MotorEnabled, following the same get and put
        /// pairing as MaxVelocity.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32754)))]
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
        /// This explicit Open must keep the same shape as the public Open at the top of this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavan.OnDetach();
        
        /// <summary>
        /// The events of _IJalvavanAdvancedServoEvents_Event, hooked up through the COM connection
        /// point. C# allows no method and event of one name in a class, so the OnDetach method
        /// above is implemented explicitly.
        /// </summary>
        public virtual extern event _IJalvavanAdvancedServoEvents_OnDetachEventHandler OnDetach;
        public virtual extern event _IJalvavanAdvancedServoEvents_OnErrorEventHandler OnError;
        public virtual extern event _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler OnPositionChange;
    }
    
    /// <summary>
    /// Class JalvavanEncoderClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-3000-00000000000E")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("JALVAVAN._IJalvavanEncoderEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class JalvavanEncoderClass : IJalvavanEncoder, JalvavanEncoder, _IJalvavanEncoderEvents_Event, IJalvavan
    {
        
        /// <summary>
        /// The encoder opens through the same DispId 32775 as the other boards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        /// <summary>
        /// The encoder's InputState uses DispId 104, while the stepper's InputState uses 32758.
        /// These numbers belong to each interface and must not be aligned between boards.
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
        /// As elsewhere, Tag marshals as a VARIANT both ways, and the value being set is passed in
        /// only.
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavan.OnDetach();
    }
    
    /// <summary>
    /// Class JalvavanHumiditySensorClass
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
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
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        public virtual extern void Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavanHumiditySensor.OnDetach();
        
        /// <summary>
        /// The explicit IJalvavan block here is the same as in the other board classes. A
        /// humidity-specific member would be added above it, not inside it.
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
        /// This explicit Open must keep the same parameters as the public Open of this class,
        /// including the optional SerialNumber.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void JALVAVAN.IJalvavan.Open([In()] bool Locked, [In(), Optional()] int SerialNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        extern void JALVAVAN.IJalvavan.OnDetach();
        
        /// <summary>
        /// The events of _IJalvavanHumiditySensorEvents_Event, hooked up through the COM connection
        /// point. C# allows no method and event of one name in a class, so the OnDetach method
        /// above is implemented explicitly.
        /// </summary>
        public virtual extern event _IJalvavanHumiditySensorEvents_OnDetachEventHandler OnDetach;
        public virtual extern event _IJalvavanHumiditySensorEvents_OnErrorEventHandler OnError;
        public virtual extern event _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler OnTemperatureChange;
        public virtual extern event _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler OnHumidityChange;
    }
    
    /// <summary>
    /// Interface IJalvavanStepper
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-00000000000F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanStepper : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanStepper.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanStepper.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        void OnDetach();
        
        /// <summary>
        /// IJalvavanStepper.Acceleration
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32752)))]
        int get_Acceleration([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.Acceleration
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32752)))]
        void set_Acceleration([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.MotorSpeed
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32753)))]
        int get_MotorSpeed([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.MotorSpeed
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32753)))]
        void set_MotorSpeed([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.Torque
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32754)))]
        int get_Torque([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.Torque
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32754)))]
        void set_Torque([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.InputState
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32758)))]
        bool get_InputState([System.Runtime.InteropServices.In()] int Index);
    }
    
    /// <summary>
    /// Interface IJalvavanTemperatureSensor
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000010")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTemperatureSensor : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTemperatureSensor.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTemperatureSensor.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        void OnDetach();
        
        /// <summary>
        /// IJalvavanTemperatureSensor.Temperature
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32755)))]
        double get_Temperature([System.Runtime.InteropServices.In()] int Index);
    }
    
    /// <summary>
    /// Interface IJalvavanTextLCD
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-00000000000A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTextLCD : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTextLCD.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTextLCD.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        void OnDetach();
    }
    
    /// <summary>
    /// Interface IJalvavanTextLED
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000012")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTextLED : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTextLED.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTextLED.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        void OnDetach();
    }
    
    /// <summary>
    /// Interface IJalvavanWeightSensor
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000008")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanWeightSensor : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanWeightSensor.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32775)))]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanWeightSensor.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(32776)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        void OnDetach();
    }
}
#pragma warning restore 1591

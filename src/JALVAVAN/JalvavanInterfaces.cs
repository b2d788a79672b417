/*
 * Declares the COM interfaces through which .NET code calls each board and the device manager.
 * Each is ComImport, so the runtime forwards its members to the COM object and none has a managed
 * body. Every board interface derives from IJalvavan, which holds the properties all boards share.
 * Each repeats Open and OnDetach under the base ids and then adds its own Index-based getters,
 * setters or indexer. The later interfaces write the same attributes in long form and in decimal:
 * 4160 is 0x1040, and 32775 and 32776 are 0x8007 and 0x8008.
 */
namespace JALVAVAN
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Flags 0x1040 mark the interface as dual and dispatchable, so calls can go through the vtable
    /// or through IDispatch by DispId. In every interface in this file, member order fixes the
    /// vtable slots, so don't reorder, insert or remove members.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000011"), TypeLibType(0x1040)]
    public interface IJalvavanAccelerometer : IJalvavan
    {
        /// <summary>
        /// This redeclares the base Open with the same DispId 0x8007. Derived interfaces repeat it
        /// so the call resolves on the derived type. The DispId must stay equal to the one in
        /// IJalvavan.
        /// </summary>
        [DispId(0x8007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        /// <summary>
        /// FRestricted marks the function as restricted, so scripting clients don't see it. It
        /// keeps DispId 0x8008 to match the base declaration.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(0x8008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDetach();
        /// <summary>
        /// C# has no indexed properties, so the indexed COM property appears as a get_ method with
        /// SpecialName. Index selects the channel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x7ff3)]
        double get_Acceleration([In] int Index);
    }

    /// <summary>
    /// Its ids 0x7ff0 to 0x7ff2 reappear in JalvavanAdvancedServoClass in decimal, as 32752 to
    /// 32754. The interface and the class must carry the same number for each property, or
    /// late-bound calls on the class reach a different member.
    /// </summary>
    [ComImport, TypeLibType(0x1040), Guid("50484944-4745-5453-1000-00000000000C")]
    public interface IJalvavanAdvancedServo : IJalvavan
    {
        /// <summary>
        /// Open keeps the parameters of IJalvavan.Open: Locked first, then the optional
        /// SerialNumber. The class implements both through one public Open and one explicit
        /// IJalvavan.Open, so a change here must be made in all of them.
        /// </summary>
        [DispId(0x8007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        /// <summary>
        /// Code holding a JalvavanAdvancedServo sees the name OnDetach twice, as this method and as
        /// the event from the events interface, so it may need a cast to this interface to call the
        /// method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(0x8008)]
        void OnDetach();
        /// <summary>
        /// A getter and setter that share a DispId form one COM property, with get and set as its
        /// two halves. Keep each pair on the same DispId and adjacent, getter first.
        /// </summary>
        [DispId(0x7ff0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        float get_MaxVelocity([In] int Index);
        /// <summary>
        /// Index comes first and the new value last as pVal, so a late-bound write MaxVelocity(i) =
        /// v reaches this setter with i and then v, at 0x7ff0.
        /// </summary>
        [DispId(0x7ff0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_MaxVelocity([In] int Index, [In] float pVal);
        /// <summary>
        /// Acceleration differs by board: a read-only double at 0x7ff3 on the accelerometer, a
        /// float at 0x7ff1 here, and an int at 0x7ff0 on the motor controller and on the stepper
        /// (written there as 32752).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x7ff1)]
        float get_Acceleration([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x7ff1)]
        void set_Acceleration([In] int Index, [In] float pVal);
        /// <summary>
        /// MotorEnabled crosses the dual interface as VARIANT_BOOL, where true is -1 and false is
        /// 0. The marshaler converts in both directions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x7ff2)]
        bool get_MotorEnabled([In] int Index);
        /// <summary>
        /// The getter and this setter must both stay at 0x7ff2. If the put had a different id from
        /// the get, late-bound callers would see two unrelated members instead of one MotorEnabled
        /// property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7ff2), SpecialName]
        void set_MotorEnabled([In] int Index, [In] bool pVal);
    }

    /// <summary>
    /// This is the base interface for every device type here. Its Guid must match the driver's type
    /// library exactly, or the cast from the coclass fails at runtime.
    /// </summary>
    [Guid("50484944-4745-5453-1000-000000000001"), TypeLibType(0x1040), ComImport]
    public interface IJalvavan
    {
        /// <summary>
        /// The base ids 0x8001 to 0x8008 lie above every board-specific id in this file, the
        /// highest of which is 0x7ff6, and away from the manager's -4. A board interface can
        /// therefore add members without colliding with the properties it inherits.
        /// </summary>
        [DispId(0x8001)]
        string DeviceType { [DispId(0x8001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        /// SerialNumber is read-only. The board to use is chosen through the optional SerialNumber
        /// argument of Open, not by writing this property.
        /// </summary>
        [DispId(0x8002)]
        int SerialNumber { [DispId(0x8002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// UnmanagedType.Struct on an object makes Tag a VARIANT, so a caller can store any value a
        /// VARIANT holds, such as a number or a string, and read it back as object.
        /// </summary>
        [DispId(0x8003)]
        object Tag { [DispId(0x8003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; [DispId(0x8003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }
        /// <summary>
        /// IsAttached is a read-only bool at 0x8004, carried as VARIANT_BOOL like MotorEnabled.
        /// </summary>
        [DispId(0x8004)]
        bool IsAttached { [DispId(0x8004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// DeviceVersion is returned as a float and LibraryVersion below as a BSTR string; both are
        /// read-only.
        /// </summary>
        [DispId(0x8005)]
        float DeviceVersion { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8005)] get; }
        [DispId(0x8006)]
        string LibraryVersion { [DispId(0x8006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// SerialNumber is optional. Callers that omit it leave the choice of device to the driver.
        /// Locked is passed through as given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        /// <summary>
        /// Every board interface below redeclares OnDetach at 0x8008 with FRestricted, and Open at
        /// 0x8007. A new board interface should copy both with the same ids and attributes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        void OnDetach();
    }

    /// <summary>
    /// Both this interface and the interface kit use DispId 0x68 for InputState. The motor
    /// controller uses 0x7ff4. DispIds are per interface, so the clash is harmless, but each value
    /// must match its own type library.
    /// </summary>
    [ComImport, TypeLibType(0x1040), Guid("50484944-4745-5453-1000-00000000000E")]
    public interface IJalvavanEncoder : IJalvavan
    {
        /// <summary>
        /// The encoder adds a single member to the base pair: a bool InputState per Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [DispId(0x8008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        /// <summary>
        /// Late-bound callers look InputState up by name on each board, so the different ids across
        /// boards do not affect them. Early-bound calls use this interface's own slot.
        /// </summary>
        [SpecialName, DispId(0x68), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool get_InputState([In] int Index);
    }

    /// <summary>
    /// The humidity sensor interface adds nothing to Open and OnDetach. Its temperature and
    /// humidity values reach clients as int arguments of OnTemperatureChange and OnHumidityChange.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000005"), TypeLibType(0x1040)]
    public interface IJalvavanHumiditySensor : IJalvavan
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008)]
        void OnDetach();
    }

    /// <summary>
    /// The interface kit mixes three forms: get_ and set_ pairs per sensor Index, a plain read-only
    /// NumOutputs, and an OutputState indexer. Vtable slots follow declaration order, so NumOutputs
    /// at 0x66 sits after get_SensorValue at 0x6e.
    /// </summary>
    [ComImport, TypeLibType(0x1040), Guid("50484944-4745-5453-1000-000000000003")]
    public interface IJalvavanInterfaceKit : IJalvavan
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [DispId(0x8008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        /// <summary>
        /// The same Index and bool pair arrives in OnInputChange of _IJalvavanInterfaceKitEvents,
        /// so a client can either poll this getter or handle the event.
        /// </summary>
        [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        bool get_InputState([In] int Index);
        /// <summary>
        /// SensorRawValue has only a getter, unlike the normalize bounds and the change trigger
        /// below.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6a)]
        int get_SensorRawValue([In] int Index);
        /// <summary>
        /// Minimum at 0x6b and Maximum at 0x6c are separate properties. Setting a new range takes
        /// two puts, each with the sensor Index first and the bound last.
        /// </summary>
        [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        int get_SensorNormalizeMinimum([In] int Index);
        [DispId(0x6b), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SensorNormalizeMinimum([In] int Index, [In] int pVal);
        [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        int get_SensorNormalizeMaximum([In] int Index);
        [SpecialName, DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SensorNormalizeMaximum([In] int Index, [In] int pVal);
        /// <summary>
        /// SensorChangeTrigger has the same get and put shape as the normalize bounds: an int per
        /// sensor Index, at 0x6d.
        /// </summary>
        [DispId(0x6d), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int get_SensorChangeTrigger([In] int Index);
        /// <summary>
        /// set_SensorChangeTrigger takes the sensor Index first and the new int trigger last,
        /// matching the other puts in this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6d), SpecialName]
        void set_SensorChangeTrigger([In] int Index, [In] int pVal);
        /// <summary>
        /// The decimal 110 here is 0x6e, one past SensorChangeTrigger's 0x6d. That continues the
        /// numbering of the neighbouring members.
        /// </summary>
        [SpecialName, DispId(110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int get_SensorValue([In] int Index);
        /// <summary>
        /// NumOutputs and OutputState take free ids beside InputState (0x68). OutputState is the
        /// indexer, named so that Visual Basic reads and writes IFKit.OutputState(Index).
        /// </summary>
        [DispId(0x66)]
        int NumOutputs { [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// IndexerName makes the compiler emit get_OutputState and set_OutputState, both at 0x69.
        /// C# code writes kit[i] = true instead of calling them by name.
        /// </summary>
        [DispId(0x69), IndexerName("OutputState")]
        bool this[[In] int Index] { [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
    }

    /// <summary>
    /// Like the humidity, Marmot, RFID, text LCD, text LED and weight sensor interfaces, the LED
    /// interface adds nothing to IJalvavan beyond the redeclared Open and OnDetach.
    /// </summary>
    [Guid("50484944-4745-5453-1000-00000000000D"), TypeLibType(0x1040), ComImport]
    public interface IJalvavanLED : IJalvavan
    {
        [DispId(0x8007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008)]
        void OnDetach();
    }

    /// <summary>
    /// Unlike every board interface, the manager derives from IEnumerable instead of IJalvavan, so
    /// it has no Open, OnDetach or device properties. EnumeratorToEnumVariantMarshaler wraps the
    /// IEnumVARIANT that the COM object returns as an IEnumerator, so foreach over a manager yields
    /// each item as object.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000002"), TypeLibType(0x1040)]
    public interface IJalvavanManager : IEnumerable
    {
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The marker tells COM clients that this member returns the
        /// enumerator for the collection.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    [Guid("50484944-4745-5453-1000-000000000009"), TypeLibType(0x1040), ComImport]
    public interface IJalvavanMarmot : IJalvavan
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008)]
        void OnDetach();
    }

    /// <summary>
    /// The motor controller's per-Index members sit at 0x7ff0, 0x7ff1 and 0x7ff4. Torque is
    /// read-only here, while the stepper declares Torque with both a getter and a setter.
    /// </summary>
    [Guid("50484944-4745-5453-1000-00000000000B"), TypeLibType(0x1040), ComImport]
    public interface IJalvavanMotorControl : IJalvavan
    {
        [DispId(0x8007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [DispId(0x8008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        /// <summary>
        /// On the motor controller, Acceleration is an int and takes DispId 0x7ff0. On the advanced
        /// servo it is a float at 0x7ff1. Don't copy signatures between interfaces.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7ff0)]
        int get_Acceleration([In] int Index);
        /// <summary>
        /// The value is an int, so the caller must convert a fractional acceleration before the
        /// put.
        /// </summary>
        [DispId(0x7ff0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_Acceleration([In] int Index, [In] int pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x7ff1)]
        int get_Torque([In] int Index);
        /// <summary>
        /// The stepper declares its own InputState at 32758, which is 0x7ff6, so this id 0x7ff4 is
        /// not shared between the motor boards.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7ff4)]
        bool get_InputState([In] int Index);
    }

    /// <summary>
    /// Frequency is a float, and RawPulseOn and RawPulseOff are ints, each read and written per
    /// Index.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000006"), TypeLibType(0x1040)]
    public interface IJalvavanPower : IJalvavan
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008)]
        void OnDetach();
        /// <summary>
        /// Power outputs number their DispIds from 1 rather than the 0x7ff0 range. The Frequency,
        /// RawPulseOn and RawPulseOff pairs each share one id for get and set.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        float get_Frequency([In] int Index);
        /// <summary>
        /// set_Frequency shares id 1 with get_Frequency and takes a float, so the caller has to
        /// narrow a double value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(1)]
        void set_Frequency([In] int Index, [In] float pVal);
        /// <summary>
        /// RawPulseOn and RawPulseOff are separate properties, so changing both takes two puts in
        /// turn.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(2)]
        int get_RawPulseOn([In] int Index);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void set_RawPulseOn([In] int Index, [In] int pVal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(3)]
        int get_RawPulseOff([In] int Index);
        /// <summary>
        /// set_RawPulseOff keeps id 3 of its getter and takes Index first and the int value last as
        /// pVal.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_RawPulseOff([In] int Index, [In] int pVal);
    }

    [Guid("50484944-4745-5453-1000-000000000007"), TypeLibType(0x1040), ComImport]
    public interface IJalvavanRFID : IJalvavan
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8007)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(0x8008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDetach();
    }

    /// <summary>
    /// The plain servo exposes one double per motor as an indexer at 0x7ff0. The advanced servo
    /// instead uses separate float get_ and set_ methods that begin at the same id.
    /// </summary>
    [Guid("50484944-4745-5453-1000-000000000004"), ComImport, TypeLibType(0x1040)]
    public interface IJalvavanServo : IJalvavan
    {
        [DispId(0x8007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] bool Locked, [In, Optional] int SerialNumber);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8008), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        /// <summary>
        /// The indexer, named so that Visual Basic reads and writes Servo.MotorPosition(Index);
        /// Index selects the motor.
        /// </summary>
        [DispId(0x7ff0), IndexerName("MotorPosition")]
        double this[[In] int Index] { [DispId(0x7ff0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x7ff0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
    }

    /// <summary>
    /// Interface IJalvavanStepper
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-00000000000F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanStepper : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanStepper.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanStepper.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        
        /// <summary>
        /// IJalvavanStepper.Acceleration
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32752)]
        int get_Acceleration([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.Acceleration
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32752)]
        void set_Acceleration([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.MotorSpeed
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32753)]
        int get_MotorSpeed([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.MotorSpeed
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32753)]
        void set_MotorSpeed([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.Torque
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32754)]
        int get_Torque([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IJalvavanStepper.Torque
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32754)]
        void set_Torque([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int pVal);
        
        /// <summary>
        /// IJalvavanStepper.InputState
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32758)]
        bool get_InputState([System.Runtime.InteropServices.In()] int Index);
    }
    
    /// <summary>
    /// Interface IJalvavanTemperatureSensor
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000010")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTemperatureSensor : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTemperatureSensor.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTemperatureSensor.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void OnDetach();
        
        /// <summary>
        /// IJalvavanTemperatureSensor.Temperature
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32755)]
        double get_Temperature([System.Runtime.InteropServices.In()] int Index);
    }
    
    /// <summary>
    /// Interface IJalvavanTextLCD
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-00000000000A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTextLCD : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTextLCD.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTextLCD.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void OnDetach();
    }
    
    /// <summary>
    /// Interface IJalvavanTextLED
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000012")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanTextLED : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanTextLED.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanTextLED.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void OnDetach();
    }
    
    /// <summary>
    /// Interface IJalvavanWeightSensor
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50484944-4745-5453-1000-000000000008")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IJalvavanWeightSensor : IJalvavan
    {
        
        /// <summary>
        /// IJalvavanWeightSensor.Open
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32775)]
        void Open([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()] int SerialNumber);
        
        /// <summary>
        /// IJalvavanWeightSensor.OnDetach
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32776)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void OnDetach();
    }
}

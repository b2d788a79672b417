/*
 * Gives .NET code one type per board that can both call the device and subscribe to its events.
 * None of these interfaces declares a member of its own. Every member comes from the device
 * interface and the event interface it extends, so DispIds and vtable order are set there and not
 * here. Writing new JalvavanServo() in C# makes the compiler create the class named in the CoClass
 * attribute and return it as this interface. A new board therefore needs an entry here, its device
 * and events interfaces, and a class that implements all of them.
 */
namespace JALVAVAN
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The class interfaces, one per coclass. Each joins the device interface with its event
    /// interface, so a WithEvents variable of this type sees the events, and CoClass lets
    /// "New JalvavanX" create the COM object. Each shares the Guid of the device interface it
    /// extends, as imported class interfaces do.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000011"), CoClass(typeof(JalvavanAccelerometerClass))]
    public interface JalvavanAccelerometer : IJalvavanAccelerometer, _IJalvavanAccelerometerEvents_Event { }

    /// <summary>
    /// JalvavanAdvancedServoClass lists this interface among its bases, together with
    /// IJalvavanAdvancedServo, the events interface and IJalvavan.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-00000000000C"), CoClass(typeof(JalvavanAdvancedServoClass))]
    public interface JalvavanAdvancedServo : IJalvavanAdvancedServo, _IJalvavanAdvancedServoEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-00000000000E"), CoClass(typeof(JalvavanEncoderClass))]
    public interface JalvavanEncoder : IJalvavanEncoder, _IJalvavanEncoderEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000005"), CoClass(typeof(JalvavanHumiditySensorClass))]
    public interface JalvavanHumiditySensor : IJalvavanHumiditySensor, _IJalvavanHumiditySensorEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000003"), CoClass(typeof(JalvavanInterfaceKitClass))]
    public interface JalvavanInterfaceKit : IJalvavanInterfaceKit, _IJalvavanInterfaceKitEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-00000000000D"), CoClass(typeof(JalvavanLEDClass))]
    public interface JalvavanLED : IJalvavanLED, _IJalvavanLEDEvents_Event { }

    /// <summary>
    /// JalvavanManager gets IEnumerable through IJalvavanManager, so foreach works on it directly.
    /// It has no IJalvavan members, because IJalvavanManager does not derive from IJalvavan.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000002"), CoClass(typeof(JalvavanManagerClass))]
    public interface JalvavanManager : IJalvavanManager, _IJalvavanManagerEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000009"), CoClass(typeof(JalvavanMarmotClass))]
    public interface JalvavanMarmot : IJalvavanMarmot, _IJalvavanMarmotEvents_Event { }

    /// <summary>
    /// Motor control and stepper both expose an int Acceleration through their device interfaces,
    /// unlike the float Acceleration of JalvavanAdvancedServo.
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-00000000000B"), CoClass(typeof(JalvavanMotorControlClass))]
    public interface JalvavanMotorControl : IJalvavanMotorControl, _IJalvavanMotorControlEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000006"), CoClass(typeof(JalvavanPowerClass))]
    public interface JalvavanPower : IJalvavanPower, _IJalvavanPowerEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000007"), CoClass(typeof(JalvavanRFIDClass))]
    public interface JalvavanRFID : IJalvavanRFID, _IJalvavanRFIDEvents_Event { }

    /// <summary>
    /// For the servo the device part is an indexer, so a JalvavanServo variable reads positions as
    /// servo[i].
    /// </summary>
    [ComImport, Guid("50484944-4745-5453-1000-000000000004"), CoClass(typeof(JalvavanServoClass))]
    public interface JalvavanServo : IJalvavanServo, _IJalvavanServoEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-00000000000F"), CoClass(typeof(JalvavanStepperClass))]
    public interface JalvavanStepper : IJalvavanStepper, _IJalvavanStepperEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000010"), CoClass(typeof(JalvavanTemperatureSensorClass))]
    public interface JalvavanTemperatureSensor : IJalvavanTemperatureSensor, _IJalvavanTemperatureSensorEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-00000000000A"), CoClass(typeof(JalvavanTextLCDClass))]
    public interface JalvavanTextLCD : IJalvavanTextLCD, _IJalvavanTextLCDEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000012"), CoClass(typeof(JalvavanTextLEDClass))]
    public interface JalvavanTextLED : IJalvavanTextLED, _IJalvavanTextLEDEvents_Event { }

    [ComImport, Guid("50484944-4745-5453-1000-000000000008"), CoClass(typeof(JalvavanWeightSensorClass))]
    public interface JalvavanWeightSensor : IJalvavanWeightSensor, _IJalvavanWeightSensorEvents_Event { }
}

using System;
using System.Collections.Concurrent;
using JALVAVAN;
using Xunit;

namespace CSharpTests
{
	/// <summary>The device classes' events, through their event providers and the stand-in devices.</summary>
	public class JalvavanEventTests
	{
		/// <summary>A servo event reaches the handlers added, not one removed; removing the last
		/// handler releases the connection point, and the next one added connects again. Removing
		/// a handler while none is connected does nothing.</summary>
		[Fact]
		public void ServoEventReachesHandlersAdded()
		{
			Environment.SetEnvironmentVariable("JALVAVAN_DEVICES", "JalvavanServo");
			var servo = new JalvavanServoClass();
			servo.Open(true, 0);
			var events = (_IJalvavanServoEvents_Event)servo;
			int first = 0, second = 0;
			_IJalvavanServoEvents_OnDetachEventHandler one = () => first++, two = () => second++;
			events.OnDetach -= one;
			events.OnDetach += one;
			events.OnDetach += two;
			events.OnDetach -= one;
			servo.OnDetach();
			Assert.Equal((0, 1), (first, second));
			events.OnDetach -= two;
			events.OnDetach += one;
			servo.OnDetach();
			Assert.Equal((1, 1), (first, second));
		}

		/// <summary>The manager tells a handler of each attached device; a handler removed hears nothing.</summary>
		[Fact]
		public void ManagerTellsHandlersOfAttachedDevices()
		{
			Environment.SetEnvironmentVariable("JALVAVAN_DEVICES", "JalvavanInterfaceKit");
			var manager = new JalvavanManagerClass();
			var told = new BlockingCollection<string>();
			_IJalvavanManagerEvents_OnAttachEventHandler removed = d => told.Add("removed"), kept = d => told.Add(d.DeviceType);
			manager.OnAttach += removed;
			manager.OnAttach += kept;
			manager.OnAttach -= removed;
			Assert.True(told.TryTake(out string device, 2000));
			Assert.Equal("JalvavanInterfaceKit", device);
			Assert.False(told.TryTake(out _, 300));
		}
	}
}

/*
 * Declares the .NET bindings for a COM motion-detection control that is driven through IDispatch.
 * Callers create it through the MotionDetection interface, whose CoClass attribute maps creation
 * to MotionDetectionClass; each call then goes by DispId to the native control. The control offers
 * an about box, start and stop capture, and a read/write MotionLevel. The event-provider class
 * keeps the control's connection-point container; on disposal it unadvises each stored sink cookie
 * and releases the connection point.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using System.Collections;

namespace MotionDetectionLib
{
	/// <summary>

	/// Summary description for _DMotionDetection.

	/// </summary>

	[ComImport]

	[TypeLibType(TypeLibTypeFlags.FDispatchable)]

	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]

	[Guid("6384EADE-62E0-438F-9210-FE132A228EBE")]

	public interface _DMotionDetection

	{

		#region Methods



		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-552)]

		void AboutBox();
		/// <summary>
		/// The DispIds must match the control's type library, because late-bound calls are routed
		/// by these numbers and not by the method names.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void StartCapture();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void StopCapture();
		#endregion

		#region Properties
		/// <summary>
		/// Both accessors use DispId 4, so get and set reach the same dispatch member.
		/// </summary>
		[DispId(4)]
		double MotionLevel { [DispId(4)] get; [DispId(4)] set; }
		#endregion
	}


	/// <summary>
	/// This event interface declares no members, so a sink built on it receives no typed callbacks.
	/// </summary>
	[ComImport, Guid("3927144F-E3BD-4954-93B5-66BC837F7F15"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DMotionDetectionEvents
	{
	}


	[ComEventInterface(typeof(_DMotionDetectionEvents), typeof(_DMotionDetectionEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
	public interface _DMotionDetectionEvents_Event
	{
	}


	/// <summary>
	/// Shares its Guid with _DMotionDetection, and the CoClass attribute makes `new
	/// MotionDetection()` create a MotionDetectionClass.
	/// </summary>
	[ComImport, Guid("6384EADE-62E0-438F-9210-FE132A228EBE"), CoClass(typeof(MotionDetectionClass))]
	public interface MotionDetection : _DMotionDetection, _DMotionDetectionEvents_Event
	{
	}


	[ClassInterface(ClassInterfaceType.None)]

	internal sealed class _DMotionDetectionEvents_SinkHelper : _DMotionDetectionEvents
	{

		/// <summary>
		/// Holds the cookie from Advise; Finalize hands it back to Unadvise, and it stays 0 until
		/// it is set.
		/// </summary>
		public int m_dwCookie;



		internal _DMotionDetectionEvents_SinkHelper() { m_dwCookie = 0; }
	}


	/// <summary>

	///   Wrapper class for event provider.

	/// </summary>

	internal sealed partial class _DMotionDetectionEvents_EventProvider : _DMotionDetectionEvents_Event, IDisposable
	{

		/// <summary>

		///   Interface pointer to container for connection points.

		/// </summary>

		UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>

		///   Saves all Array object of _DMotionDetectionEvents sink helper for unadvising the event and sinking events.

		/// </summary>

		ArrayList m_aEventSinkHelpers;
		/// <summary>

		///   Interface pointer to connection points.

		/// </summary>

		UCOMIConnectionPoint m_ConnectionPoint;




		/// <summary>

		///   Initialize event provider.

		/// </summary>

		void Init()
		{

			// Get connection point corresponding to IID in the connection point container.
			UCOMIConnectionPoint pConnPoint = null;

			Guid riid;
			// The bytes follow Guid's byte-array layout, so reordering them yields a different
			// interface id.
			riid = new Guid(new Byte[] { 79, 20, 39, 57, 189, 227, 84, 73, 147, 181, 102, 188, 131, 127, 127, 21 });

			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pConnPoint);



			// Set interface pointer to connection point.

			m_ConnectionPoint = pConnPoint;



			// To save sink helper.

			m_aEventSinkHelpers = new ArrayList();

		}
		/// <summary>
		/// Only stores the container; the cast throws if the object lacks the interface, and
		/// m_ConnectionPoint stays null until Init runs.
		/// </summary>
		public _DMotionDetectionEvents_EventProvider(Object objContainer)
		{

			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objContainer;
		}

		/// <summary>
		/// Runs the cleanup directly, then suppresses finalization so it is not repeated.
		/// </summary>
		public void Dispose()
		{

			Finalize();

			GC.SuppressFinalize(this);
		}

		/// <summary>
		///   Unadvises every sink and releases the connection point; Dispose calls it.
		/// </summary>
#pragma warning disable CS0465
		public void Finalize()
#pragma warning restore CS0465
		{
			// Locking the instance serializes cleanup calls made from different threads.
			lock (this)
			{
				try
				{
					// With no connection point (Init not run), there is nothing to unadvise or
					// release.
					if (m_ConnectionPoint == null) return;
					foreach (_DMotionDetectionEvents_SinkHelper sink in m_aEventSinkHelpers)
						m_ConnectionPoint.Unadvise(sink.m_dwCookie);
					// The catch below swallows any failure from Unadvise or this release, so
					// cleanup errors do not escape.
					Marshal.ReleaseComObject(m_ConnectionPoint);
				}
				catch (Exception) { }
			}
		}
	}



	/// <summary>
	/// ComSourceInterfaces takes a null-separated list ending in a double null, naming the event
	/// interface the control fires.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), Guid("8749CBF8-4CA0-4B61-847F-85BC4A6C4A6B"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("MotionDetectionLib._DMotionDetectionEvents\0\0")]
	public class MotionDetectionClass : _DMotionDetection, MotionDetection, _DMotionDetectionEvents_Event
	{
		#region Methods
		/// <summary>
		/// The extern InternalCall members have no managed body; the runtime forwards each call to
		/// the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
		public virtual extern void StartCapture();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
		public virtual extern void StopCapture();
		#endregion

		#region Properties
		[DispId(4)]
		public virtual extern double MotionLevel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] set; }
		#endregion
	}
}

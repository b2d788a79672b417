using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace BelmeNo
{
	/// <summary>
	/// Made by the runtime for a TransImgClass whose __TransImg_Event events are used. Each handler
	/// added gets its own __TransImg_SinkHelper, advised on the control's __TransImg connection
	/// point; removing the handler unadvises that sink again.
	/// </summary>
	internal sealed class __TransImg_EventProvider : __TransImg_Event, IDisposable
	{
		private IConnectionPointContainer m_ConnectionPointContainer;

		private IConnectionPoint m_ConnectionPoint;

		private ArrayList m_aEventSinkHelpers;

		public __TransImg_EventProvider(object pointContainer)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)pointContainer;
		}

		/// <summary>
		/// Finds the connection point on first use, so a control whose events are never used is
		/// never asked for one.
		/// </summary>
		private void Init()
		{
			Guid iid = typeof(__TransImg).GUID;
			m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
			m_aEventSinkHelpers = new ArrayList();
		}

		private void Add(Action<__TransImg_SinkHelper> setDelegate)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__TransImg_SinkHelper helper = new __TransImg_SinkHelper();
				setDelegate(helper);
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unadvises the first sink whose delegate matches; once none is left the connection point
		/// is released.
		/// </summary>
		private void Remove(Func<__TransImg_SinkHelper, Delegate> getDelegate, Delegate value)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				for (int i = 0; i < m_aEventSinkHelpers.Count; i++)
				{
					__TransImg_SinkHelper helper = (__TransImg_SinkHelper)m_aEventSinkHelpers[i];
					Delegate handler = getDelegate(helper);
					if (handler != null && handler.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (m_aEventSinkHelpers.Count == 0)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						return;
					}
				}
			}
		}

		public event __TransImg_MouseDownEventHandler MouseDown { add { Add(h => h.m_MouseDownDelegate = value); } remove { Remove(h => h.m_MouseDownDelegate, value); } }

		public event __TransImg_MouseMoveEventHandler MouseMove { add { Add(h => h.m_MouseMoveDelegate = value); } remove { Remove(h => h.m_MouseMoveDelegate, value); } }

		public event __TransImg_MouseUpEventHandler MouseUp { add { Add(h => h.m_MouseUpDelegate = value); } remove { Remove(h => h.m_MouseUpDelegate, value); } }

		public event __TransImg_ClickEventHandler Click { add { Add(h => h.m_ClickDelegate = value); } remove { Remove(h => h.m_ClickDelegate, value); } }

		public event __TransImg_DblClickEventHandler DblClick { add { Add(h => h.m_DblClickDelegate = value); } remove { Remove(h => h.m_DblClickDelegate, value); } }

		public event __TransImg_RightClickEventHandler RightClick { add { Add(h => h.m_RightClickDelegate = value); } remove { Remove(h => h.m_RightClickDelegate, value); } }

		public event __TransImg_ResizeEventHandler Resize { add { Add(h => h.m_ResizeDelegate = value); } remove { Remove(h => h.m_ResizeDelegate, value); } }

		public event __TransImg_KeyUpEventHandler KeyUp { add { Add(h => h.m_KeyUpDelegate = value); } remove { Remove(h => h.m_KeyUpDelegate, value); } }

		public event __TransImg_KeyDownEventHandler KeyDown { add { Add(h => h.m_KeyDownDelegate = value); } remove { Remove(h => h.m_KeyDownDelegate, value); } }

		public event __TransImg_KeyPressEventHandler KeyPress { add { Add(h => h.m_KeyPressDelegate = value); } remove { Remove(h => h.m_KeyPressDelegate, value); } }

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point.
		/// </summary>
		public void Dispose()
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					return;
				}
				try
				{
					foreach (__TransImg_SinkHelper helper in m_aEventSinkHelpers)
					{
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					Marshal.ReleaseComObject(m_ConnectionPoint);
				}
				catch (Exception)
				{
				}
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
			GC.SuppressFinalize(this);
		}

		~__TransImg_EventProvider()
		{
			Dispose();
		}
	}
}

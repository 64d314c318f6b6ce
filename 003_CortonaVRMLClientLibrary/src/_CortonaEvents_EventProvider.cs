/*
 * Connects .NET delegates to the outgoing _CortonaEvents interface of a COM object through the COM
 * connection point protocol. The constructor only keeps the container, and the first add_ call
 * runs Init to find the connection point and create the sink list. Each add_ method advises a new
 * _CortonaEvents_SinkHelper that holds one handler, and lists it with its cookie. Each remove_
 * method unadvises the first helper holding that handler, and releases the connection point when
 * that helper was the last one listed. Every add_ and remove_ locks on the instance, and Dispose
 * or the finalizer unadvises whatever helpers remain.
 */
namespace CortonaVRMLClientLibrary
{
	using System;
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// Supplies the add_/remove_ accessor pairs of _CortonaEvents_Event for one container object.
	/// Every pair works on the same three fields, so handlers of all events share one connection
	/// point and one list.
	/// </summary>
	internal sealed class _CortonaEvents_EventProvider : _CortonaEvents_Event, IDisposable
	{
		/// <summary>
		/// Set only by the constructor. Init queries it each time the connection point has to be
		/// found again after a release.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one helper per successful Advise, in the order they were added, mixing all event
		/// kinds. It is null before the first add and after the last remove, and emptied but kept
		/// by ReleaseConnectionPoint.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no connection is open. Every add_ tests it to decide whether Init must run,
		/// and the remove_ methods and ReleaseConnectionPoint set it back to null.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Called only from the add_ methods, under the lock, when the connection point is null. It
		/// always starts a fresh empty list, so the list and the connection point are created
		/// together.
		/// </summary>
		private void  Init()
		{
			// Interface ID of the outgoing event interface, as _CortonaEvents declares it. It must
			// match the viewer's type library exactly, or FindConnectionPoint cannot find it.
			Guid g = typeof(_CortonaEvents).GUID;
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out m_ConnectionPoint);
			// Created only after the lookup returns, so a failed lookup leaves the list as it was
			// and the connection point still null, and the next add_ tries again.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		/// <summary>
		/// The add_ methods differ only in the delegate field they set. Each call opens its own
		/// connection to the viewer, so N handlers across all events mean N advised sinks and N
		/// cookies.
		/// </summary>
		public void  add_OnMouseWheel(_CortonaEvents_OnMouseWheelEventHandler handler)
		{
			// Enter sits outside the try, so Exit in the finally runs only when the lock was
			// really taken. The same lock guards the null test, Init and the list change as one
			// step.
			System.Threading.Monitor.Enter(this);
			try
			{
				// Lazy connect: the first add_ of any event, or the first after the last remove or
				// a Dispose, finds the connection point.
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				// Advise runs before the handler is stored or the helper listed. If it throws,
				// nothing is added to the list and the finally still releases the lock. The
				// returned cookie is the only key that remove and release use later.
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				// Only this one field is set, so the helper answers for one handler of one event.
				// Adding the same handler twice gives two helpers and two connections.
				sinkHelper.m_OnMouseWheelDelegate = handler;
				// Listed only after Advise succeeded, so every listed helper has a valid cookie to
				// unadvise.
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removes at most one registration. A handler that was never added, or a null handler,
		/// matches nothing and the call does nothing.
		/// </summary>
		public void  remove_OnMouseWheel(_CortonaEvents_OnMouseWheelEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// The count is taken before any removal. The loop stops right after a RemoveAt, so
				// the shifted indexes are never read. With no list yet, or none left, it is 0.
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						// The list holds only _CortonaEvents_SinkHelper objects, since the add_
						// methods put nothing else in it, so the cast cannot fail.
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						// Delegate.Equals compares target and method, so a new delegate built from
						// the same method and object also matches. Helpers made for other events
						// have null in this field and are skipped.
						if (tmp.m_OnMouseWheelDelegate != null && tmp.m_OnMouseWheelDelegate.Equals(handler))
						{
							// Removed before Unadvise, so if Unadvise throws the helper is already
							// gone from the list and will not be unadvised again by
							// ReleaseConnectionPoint.
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							// count is the size of the whole shared list, not of this event's
							// handlers. With [Click h1, KeyUp h2], remove_Click(h1) sees count 2,
							// breaks and keeps the connection; a later remove_KeyUp(h2) sees count
							// 1 and goes on to release it.
							if (count > 1)
								break;
							// Reached only when the removed helper was the only entry. Releasing
							// the point and nulling both fields returns the provider to its
							// starting state, so the next add_ runs Init again.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						// No match at this index; the loop ends when index reaches the count taken
						// at the start.
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same steps as add_OnMouseWheel. The helper joins the one shared list, so its cookie
		/// lives beside those of every other event.
		/// </summary>
		public void  add_OnCameraMove(_CortonaEvents_OnCameraMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnCameraMoveDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same search as remove_OnMouseWheel but on the camera-move field. A helper added by
		/// add_OnMouseWheel with the same delegate object is not matched here, because its
		/// camera-move field is null.
		/// </summary>
		public void  remove_OnCameraMove(_CortonaEvents_OnCameraMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnCameraMoveDelegate != null && tmp.m_OnCameraMoveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							// The cookie stored by Advise in add_OnCameraMove identifies exactly
							// this connection; other connections for the same handler stay open.
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The lock makes a concurrent add_ and remove_ on different events see a consistent list
		/// and connection point.
		/// </summary>
		public void  add_OnKeyUp(_CortonaEvents_OnKeyUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnKeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Example: add h twice gives [K1 h, K2 h]; the first remove takes out K1 and breaks
		/// because count is 2; the second sees count 1, removes K2 and releases the connection
		/// point.
		/// </summary>
		public void  remove_OnKeyUp(_CortonaEvents_OnKeyUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnKeyUpDelegate != null && tmp.m_OnKeyUpDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same pattern as the other add_ methods; only the key-down field is set on the new
		/// helper.
		/// </summary>
		public void  add_OnKeyDown(_CortonaEvents_OnKeyDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnKeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Scans from index 0, so the oldest registration of the handler is the one removed.
		/// </summary>
		public void  remove_OnKeyDown(_CortonaEvents_OnKeyDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnKeyDownDelegate != null && tmp.m_OnKeyDownDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Each registration here costs one Advise on the shared connection point, which Init found
		/// if none was open.
		/// </summary>
		public void  add_OnFrameRateMeasured(_CortonaEvents_OnFrameRateMeasuredEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnFrameRateMeasuredDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// If the list was nulled by an earlier last remove, count is 0 and the method returns
		/// without touching the null connection point.
		/// </summary>
		public void  remove_OnFrameRateMeasured(_CortonaEvents_OnFrameRateMeasuredEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnFrameRateMeasuredDelegate != null && tmp.m_OnFrameRateMeasuredDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern; the drop handler is reachable only through the helper listed here.
		/// </summary>
		public void  add_OnDrop(_CortonaEvents_OnDropEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnDropDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Unadvise is called on the still-open connection point before any release, so the order
		/// Unadvise then release must stay as written.
		/// </summary>
		public void  remove_OnDrop(_CortonaEvents_OnDropEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnDropDelegate != null && tmp.m_OnDropDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the drag handler.
		/// </summary>
		public void  add_OnDrag(_CortonaEvents_OnDragEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnDragDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// After the break the finally still runs, so both exits from the loop release the lock.
		/// </summary>
		public void  remove_OnDrag(_CortonaEvents_OnDragEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnDragDelegate != null && tmp.m_OnDragDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the scene-unloaded handler.
		/// </summary>
		public void  add_OnSceneUnloaded(_CortonaEvents_OnSceneUnloadedEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnSceneUnloadedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Search, unadvise and possible release happen under one lock, so no add_ can slip in
		/// between the count check and nulling the fields.
		/// </summary>
		public void  remove_OnSceneUnloaded(_CortonaEvents_OnSceneUnloadedEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnSceneUnloadedDelegate != null && tmp.m_OnSceneUnloadedDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the anchor handler.
		/// </summary>
		public void  add_OnAnchor(_CortonaEvents_OnAnchorEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnAnchorDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Only the first matching helper is removed; others with the same anchor handler keep
		/// their connections.
		/// </summary>
		public void  remove_OnAnchor(_CortonaEvents_OnAnchorEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnAnchorDelegate != null && tmp.m_OnAnchorDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the scene-loaded handler.
		/// </summary>
		public void  add_OnSceneLoaded(_CortonaEvents_OnSceneLoadedEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnSceneLoadedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same steps as the other remove_ methods, matched on the scene-loaded field only.
		/// </summary>
		public void  remove_OnSceneLoaded(_CortonaEvents_OnSceneLoadedEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnSceneLoadedDelegate != null && tmp.m_OnSceneLoadedDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the event-out handler.
		/// </summary>
		public void  add_OnEventOut(_CortonaEvents_OnEventOutEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnEventOutDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// A null handler never matches, because the null test on the stored field comes first and
		/// Equals(null) is false for a stored delegate.
		/// </summary>
		public void  remove_OnEventOut(_CortonaEvents_OnEventOutEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnEventOutDelegate != null && tmp.m_OnEventOutDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the mouse-out handler.
		/// </summary>
		public void  add_OnMouseOut(_CortonaEvents_OnMouseOutEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnMouseOutDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same search and release rule; the shared count decides whether the connection point is
		/// released.
		/// </summary>
		public void  remove_OnMouseOut(_CortonaEvents_OnMouseOutEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnMouseOutDelegate != null && tmp.m_OnMouseOutDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the mouse-enter handler.
		/// </summary>
		public void  add_OnMouseEnter(_CortonaEvents_OnMouseEnterEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_OnMouseEnterDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the mouse-enter field.
		/// </summary>
		public void  remove_OnMouseEnter(_CortonaEvents_OnMouseEnterEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_OnMouseEnterDelegate != null && tmp.m_OnMouseEnterDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the mouse-up handler.
		/// </summary>
		public void  add_MouseUp(_CortonaEvents_MouseUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the mouse-up field.
		/// </summary>
		public void  remove_MouseUp(_CortonaEvents_MouseUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_MouseUpDelegate != null && tmp.m_MouseUpDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the mouse-down handler.
		/// </summary>
		public void  add_MouseDown(_CortonaEvents_MouseDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the mouse-down field.
		/// </summary>
		public void  remove_MouseDown(_CortonaEvents_MouseDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_MouseDownDelegate != null && tmp.m_MouseDownDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the mouse-move handler.
		/// </summary>
		public void  add_MouseMove(_CortonaEvents_MouseMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the mouse-move field.
		/// </summary>
		public void  remove_MouseMove(_CortonaEvents_MouseMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_MouseMoveDelegate != null && tmp.m_MouseMoveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the double-click handler.
		/// </summary>
		public void  add_DblClick(_CortonaEvents_DblClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_DblClickDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the double-click field.
		/// </summary>
		public void  remove_DblClick(_CortonaEvents_DblClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_DblClickDelegate != null && tmp.m_DblClickDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same add pattern for the click handler.
		/// </summary>
		public void  add_Click(_CortonaEvents_ClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_CortonaEvents_SinkHelper sinkHelper = new _CortonaEvents_SinkHelper();
				m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
				sinkHelper.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same remove steps, matched on the click field.
		/// </summary>
		public void  remove_Click(_CortonaEvents_ClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				int index = 0;
				if (0 < count)
				{
					do 
					{
						_CortonaEvents_SinkHelper tmp = (_CortonaEvents_SinkHelper) m_aEventSinkHelpers[index];
						if (tmp.m_ClickDelegate != null && tmp.m_ClickDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
						index++;
					}
					while (index < count);
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Makes no COM call and does not connect; connecting waits for the first add_.
		/// </summary>
		public _CortonaEvents_EventProvider(object container)  {
			// The cast throws InvalidCastException when the object does not expose the connection
			// point container interface, so a wrong object fails here, before any handler is
			// added.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
		}
		
		public void Dispose() {
			// Unadvises and releases while the object is still fully usable; a second Dispose
			// finds the connection point null and does nothing.
			ReleaseConnectionPoint();
			// Finalization is suppressed only after the release, so the finalizer will not repeat
			// work Dispose already did.
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Runs only for providers never disposed, on the finalizer thread and without taking the
		/// lock the add_ and remove_ methods use.
		/// </summary>
		~_CortonaEvents_EventProvider() {
			ReleaseConnectionPoint();
		}

		/// <summary>
		/// The list is touched only inside the null check. After the last remove, both the
		/// connection point and the list are null, so a later Dispose or finalizer call skips the
		/// Clear instead of dereferencing null. Each sink still listed is unadvised first, so the
		/// viewer calls no handler after this.
		/// </summary>
		private void ReleaseConnectionPoint() {
			if (m_ConnectionPoint != null) {
				// Unlike the remove_ methods, this unadvises every remaining helper whatever event
				// it was made for, using the cookie each one got from Advise.
				foreach (_CortonaEvents_SinkHelper sink in m_aEventSinkHelpers)
					m_ConnectionPoint.Unadvise(sink.m_dwCookie);
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				// The list is emptied but kept. An add_ after this still finds the connection
				// point null, runs Init and gets a new list.
				m_aEventSinkHelpers.Clear();
			}
		}
	}
}

/*
 * Connects managed event handlers to the COM control's outgoing events through connection points.
 * The first add_ call finds a connection point on the container given to the constructor. Every
 * add_ then advises a new __ActiveLock_SinkHelper holding just that handler and keeps it in a
 * list. Each remove_ unadvises the first sink with an equal delegate, and when that was the only
 * sink it releases the connection point so a later add_ starts over. All three event pairs share
 * these fields and lock on the instance.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;

namespace zalriza
{
	internal sealed partial class __ActiveLock_EventProvider : __ActiveLock_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor, and Init reads it each time the connection point has to be
		/// found again.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Null before the first add_ and again after the last sink is removed, and holds the sinks
		/// of all three events together.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		private IConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			IConnectionPoint connectionPoint = null;
			// The 16 bytes form the interface ID passed to FindConnectionPoint.
			Guid eventGuid = new Guid(new byte[16]
			{
				167,
				23,
				71,
				115,
				8,
				104,
				138,
				78,
				139,
				86,
				88,
				46,
				162,
				105,
				19,
				114
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref eventGuid, out connectionPoint);
			m_ConnectionPoint = connectionPoint;
			// A fresh list is created together with the connection point, because the old list was
			// set to null when the last sink was removed.
			m_aEventSinkHelpers = new ArrayList();
		}

		public void add_Registration(__ActiveLock_RegistrationEventHandler handler)
		{
			bool Locked = false;
			try
			{
				// Locking on the instance serializes subscription changes for all three events,
				// since they share the list and connection point.
				Monitor.Enter(this, ref Locked);
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__ActiveLock_SinkHelper sinkHelper = new __ActiveLock_SinkHelper();
				int num = 0;
				// Advise returns the cookie that Unadvise needs later, and adding the same handler
				// twice yields two sinks and two callbacks.
				m_ConnectionPoint.Advise(sinkHelper, out num);
				sinkHelper.m_dwCookie = num;
				sinkHelper.m_RegistrationDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		public void remove_Registration(__ActiveLock_RegistrationEventHandler handler)
		{
			bool Locked = false;
			try
			{
				Monitor.Enter(this, ref Locked);
				// A null list means nothing is subscribed, and the call then does nothing.
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int num = 0;
					if (0 < count)
					{
						do
						{
							__ActiveLock_SinkHelper sinkHelper = (__ActiveLock_SinkHelper)m_aEventSinkHelpers[num];
							// Sinks made for other events hold null here and are skipped, and each
							// call removes only the first equal handler.
							if (sinkHelper.m_RegistrationDelegate != null && sinkHelper.m_RegistrationDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(num);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// count was read before RemoveAt. With 2 sinks, removing one keeps
								// the connection point. With 1 sink, the point is released and
								// both fields are nulled, so the next add_ calls Init.
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							num++;
						}
						while (num < count);
					}
				}
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		public void add_Transference(__ActiveLock_TransferenceEventHandler handler)
		{
			bool Locked = false;
			try
			{
				Monitor.Enter(this, ref Locked);
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__ActiveLock_SinkHelper sinkHelper = new __ActiveLock_SinkHelper();
				int num = 0;
				m_ConnectionPoint.Advise(sinkHelper, out num);
				sinkHelper.m_dwCookie = num;
				sinkHelper.m_TransferenceDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		public void remove_Transference(__ActiveLock_TransferenceEventHandler handler)
		{
			bool Locked = false;
			try
			{
				Monitor.Enter(this, ref Locked);
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int num = 0;
					if (0 < count)
					{
						do
						{
							__ActiveLock_SinkHelper sinkHelper = (__ActiveLock_SinkHelper)m_aEventSinkHelpers[num];
							if (sinkHelper.m_TransferenceDelegate != null && sinkHelper.m_TransferenceDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(num);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							num++;
						}
						while (num < count);
					}
				}
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		public void add_InvalidDate(__ActiveLock_InvalidDateEventHandler handler)
		{
			bool Locked = false;
			try
			{
				Monitor.Enter(this, ref Locked);
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__ActiveLock_SinkHelper sinkHelper = new __ActiveLock_SinkHelper();
				int num = 0;
				m_ConnectionPoint.Advise(sinkHelper, out num);
				sinkHelper.m_dwCookie = num;
				sinkHelper.m_InvalidDateDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		public void remove_InvalidDate(__ActiveLock_InvalidDateEventHandler handler)
		{
			bool Locked = false;
			try
			{
				Monitor.Enter(this, ref Locked);
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					int num = 0;
					if (0 < count)
					{
						do
						{
							__ActiveLock_SinkHelper sinkHelper = (__ActiveLock_SinkHelper)m_aEventSinkHelpers[num];
							if (sinkHelper.m_InvalidDateDelegate != null && sinkHelper.m_InvalidDateDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(num);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count > 1)
								{
									break;
								}
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
								break;
							}
							num++;
						}
						while (num < count);
					}
				}
			}
			finally
			{
				if (Locked == true)
				{
					Monitor.Exit(this);
				}
			}
		}

		/// <summary>
		/// The cast throws unless the object implements IConnectionPointContainer, and no
		/// connection point is looked up until a handler is added.
		/// </summary>
		public __ActiveLock_EventProvider(object connectionPointContainer)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)connectionPointContainer;
		}

		public void Dispose()
		{
			// Runs Finalize directly, then GC.SuppressFinalize keeps the runtime from running it
			// again.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}

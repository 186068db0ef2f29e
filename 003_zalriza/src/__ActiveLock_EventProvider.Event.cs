using System.Runtime.InteropServices;
using System.Threading;

namespace zalriza
{
	/// <summary>
	/// The __ActiveLock_Event events, forwarded to the add_/remove_ methods of the other part, and
	/// the Finalize that Dispose calls (C# lets no code call a destructor).
	/// </summary>
	internal sealed partial class __ActiveLock_EventProvider
	{
		event __ActiveLock_RegistrationEventHandler __ActiveLock_Event.Registration { add { add_Registration(value); } remove { remove_Registration(value); } }
		event __ActiveLock_TransferenceEventHandler __ActiveLock_Event.Transference { add { add_Transference(value); } remove { remove_Transference(value); } }
		event __ActiveLock_InvalidDateEventHandler __ActiveLock_Event.InvalidDate { add { add_InvalidDate(value); } remove { remove_InvalidDate(value); } }

		/// <summary>
		/// Detaches every sink still advised and releases the connection point.
		/// </summary>
#pragma warning disable 0465 // a plain method, called by Dispose; the class has no destructor
		private void Finalize()
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					return;
				}
				foreach (__ActiveLock_SinkHelper sinkHelper in m_aEventSinkHelpers)
				{
					m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
				}
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		}
#pragma warning restore 0465
	}
}

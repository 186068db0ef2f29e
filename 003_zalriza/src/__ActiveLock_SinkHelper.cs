/*
 * Receives the COM control's event calls for one subscription. Each instance holds at most one
 * delegate, set by __ActiveLock_EventProvider, so calls for other events do nothing.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class __ActiveLock_SinkHelper : __ActiveLock
	{
		public __ActiveLock_RegistrationEventHandler m_RegistrationDelegate;

		public __ActiveLock_TransferenceEventHandler m_TransferenceDelegate;

		public __ActiveLock_InvalidDateEventHandler m_InvalidDateDelegate;

		/// <summary>
		/// Cookie from Advise, which the provider passes to Unadvise when it removes this sink.
		/// </summary>
		public int m_dwCookie;

		public void Registration(ref bool wasSuccessful)
		{
			if (m_RegistrationDelegate != null)
			{
				m_RegistrationDelegate(ref wasSuccessful);
				return;
			}
		}

		public void Transference(ref bool wasSuccessful, ref string liberationKey)
		{
			if (m_TransferenceDelegate != null)
			{
				m_TransferenceDelegate(ref wasSuccessful, ref liberationKey);
				return;
			}
		}

		public void InvalidDate()
		{
			if (m_InvalidDateDelegate != null)
			{
				m_InvalidDateDelegate();
				return;
			}
		}

		internal __ActiveLock_SinkHelper()
		{
			m_dwCookie = 0;
			m_RegistrationDelegate = null;
			m_TransferenceDelegate = null;
			m_InvalidDateDelegate = null;
		}
	}
}

using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// The .NET view of the __ActiveLock source interface: ActiveLockClass raises these events, and
	/// __ActiveLock_EventProvider hooks them up through the COM connection point.
	/// </summary>
	[ComEventInterface(typeof(__ActiveLock), typeof(__ActiveLock_EventProvider))]
	[ComVisible(false)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __ActiveLock_Event
	{
		event __ActiveLock_RegistrationEventHandler Registration;
		event __ActiveLock_TransferenceEventHandler Transference;
		event __ActiveLock_InvalidDateEventHandler InvalidDate;
	}
}

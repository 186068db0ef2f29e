using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace norrino
{

	#region Interfaces
	/// <summary>
	/// The .NET view of the __zyjb source interface: zyjbClass raises these events, and
	/// __zyjb_EventProvider hooks them up through the COM connection point.
	/// </summary>
	[ComEventInterface(typeof(__zyjb), typeof(__zyjb_EventProvider))]
	[ComVisible(false)]
	[TypeLibType((short)16)]
	public interface __zyjb_Event
	{
		event __zyjb_RegistrationEventHandler Registration;
		event __zyjb_TransferenceEventHandler Transference;
		event __zyjb_InvalidDateEventHandler InvalidDate;
	}
	#endregion Interfaces
}

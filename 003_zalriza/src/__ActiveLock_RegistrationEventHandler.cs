/*
 * Handler for Registration, with WasSuccessful passed by reference both ways.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	[ComVisible(false)]
	public delegate void __ActiveLock_RegistrationEventHandler([In][Out] ref bool WasSuccessful);
}

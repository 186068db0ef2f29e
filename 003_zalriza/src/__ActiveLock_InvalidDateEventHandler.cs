/*
 * Handler type for the InvalidDate event, which carries no arguments.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	[ComVisible(false)]
	public delegate void __ActiveLock_InvalidDateEventHandler();
}

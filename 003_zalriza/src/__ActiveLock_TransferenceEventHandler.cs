/*
 * Handler for Transference, where the flag and the BSTR key both pass by reference.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	[ComVisible(false)]
	public delegate void __ActiveLock_TransferenceEventHandler([In][Out] ref bool WasSuccessful, [MarshalAs(UnmanagedType.BStr)][In][Out] ref String LiberationKey);
}

/*
 * Declares the dispatch-only interface that zyjbClass names as its event source. The component
 * calls these three members on listeners to report what happened.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace norrino
{

	#region Typdefs



	#endregion Typdefs

	#region Structures



	#endregion Structures

	#region Interfaces
	[ComImport]
	[TypeLibType((short)4240)]
	[Guid("6EF2848A-6EC8-4C44-ACA4-FEF417BC8790")]
	[InterfaceType((short)2)]
	public interface __zyjb
	{
		/// <summary>
		/// WasSuccessful is passed by reference in both directions, so a handler can change the
		/// value the component sees after the call returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc((short)(0x0040))]
		[DispId(1)]
		void Registration([In, Out]  ref bool WasSuccessful);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc((short)(0x0040))]
		[DispId(2)]
		void Transference([In, Out]  ref bool WasSuccessful, [In, Out]  [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LiberationKey);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void InvalidDate();

	}


	#endregion Interfaces
}

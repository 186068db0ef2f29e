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
	[TypeLibType((short)4304)]
	[Guid("3403058C-9CD1-48B1-AFE6-90C879A9F425")]
	public interface _zyjb
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		void Reset();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		void Transfer([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]  ref string OtherSoftwareCode);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		void Register([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LiberationKey);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(unchecked((int)(0xFFFFFDD8)))]
		[TypeLibFunc((short)(0x0040))]
		void About();


	}
	#endregion Interfaces
}

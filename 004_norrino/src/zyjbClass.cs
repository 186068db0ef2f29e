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

	/// <summary>
	/// Shares _zyjb's GUID, and CoClass lets "new zyjb()" create a zyjbClass.
	/// </summary>
	[ComImport]
	[CoClass(typeof(zyjbClass))]
	[Guid("3403058C-9CD1-48B1-AFE6-90C879A9F425")]
	public interface zyjb : _zyjb
	{
	}
	#endregion Interfaces

	#region CoClasses

	[TypeLibType(32)]
	[ClassInterface((short)0)]
	[ComImport]
	[Guid("ECAA2B2F-0537-4D7A-958B-6A536BE8F899")]
	[ComSourceInterfaces("norrino.__zyjb\0\0")]
	public class zyjbClass : _zyjb, zyjb, __zyjb_Event
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern void Reset();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		public virtual extern void Transfer([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]  ref string OtherSoftwareCode);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		public virtual extern void Register([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LiberationKey);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc((short)(0x0040))]
		[DispId(unchecked((int)(0xFFFFFDD8)))]
		public virtual extern void About();
	}

	#endregion CoClasses
}

/*
 * Binds the component's class to managed code. The zyjb interface carries a CoClass link, so new
 * zyjb() creates a zyjbClass. zyjbClass is a ComImport class whose extern members the runtime
 * forwards to the COM object created from its GUID. Calls go out through the _zyjb members, and
 * calls the object makes on its __zyjb source interface arrive as the three events at the end of
 * the class. The DispIds here match those on _zyjb, so both paths reach the same function.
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

	/// <summary>
	/// Adds no members of its own. The CoClass attribute lets the C# compiler turn new zyjb() into
	/// creation of zyjbClass while still typing the result as the interface.
	/// </summary>
	[ComImport]
	[CoClass(typeof(zyjbClass))]
	[Guid("3403058C-9CD1-48B1-AFE6-90C879A9F425")]
	public interface zyjb : _zyjb
	{
	}
	#endregion Interfaces

	#region CoClasses

	/// <summary>
	/// ClassInterface value 0 is ClassInterfaceType.None, so no extra class interface is generated
	/// and the only ways in are the listed interfaces. ComSourceInterfaces names __zyjb as the
	/// outgoing interface, and the double null ends the list.
	/// </summary>
	[TypeLibType(32)]
	[ClassInterface((short)0)]
	[ComImport]
	[Guid("ECAA2B2F-0537-4D7A-958B-6A536BE8F899")]
	[ComSourceInterfaces("norrino.__zyjb\0\0")]
	public class zyjbClass : _zyjb, zyjb, __zyjb_Event
	{
		/// <summary>
		/// Each extern member has no managed body. Its DispId matches the one on _zyjb, so
		/// late-bound and early-bound calls reach the same method.
		/// </summary>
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
		#region Properties and events (DispIds as on Axzyxt.Axzyjb)
		[DispId(1745027090)]
		public virtual extern THastType HashAlgorithm { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Write-only, matching _zyjb; there is no getter to read the key back.
		/// </summary>
		[DispId(1745027089)]
		public virtual extern string LiberationKey { [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027088)]
		public virtual extern bool LockToComputerName { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027087)]
		public virtual extern bool LockToHardDrive { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027086)]
		public virtual extern bool LockToWindowsSerial { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027085)]
		public virtual extern bool LockToRandomNumber { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084)]
		public virtual extern string RegistryPath { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027083)]
		public virtual extern string SoftwareCode { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027082)]
		public virtual extern string SoftwareCode_jm { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027081)]
		public virtual extern int Counter { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027080)]
		public virtual extern int UsedDays { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027079)]
		public virtual extern int UsedDays_zc { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027078)]
		public virtual extern bool RegisteredUser { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027077)]
		public virtual extern string SoftwareName { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027076)]
		public virtual extern string Salt { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027075)]
		public virtual extern short LiberationKeyLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027074)]
		public virtual extern short SoftwareCodeLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027073)]
		public virtual extern DateTime LastRunDate { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// Returns a VARIANT converted to object, so a caller should check the runtime type before
		/// casting.
		/// </summary>
		[DispId(1745027072)]
		public virtual extern object InitialDate1 { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
		/// <summary>
		/// Adding a handler subscribes to the __zyjb source interface. When the component calls
		/// Registration, the handler may set the ref flag, and that value is returned to the
		/// component.
		/// </summary>
		public virtual extern event __zyjb_RegistrationEventHandler Registration;
		public virtual extern event __zyjb_TransferenceEventHandler Transference;
		public virtual extern event __zyjb_InvalidDateEventHandler InvalidDate;
		#endregion Properties and events
	}

	#endregion CoClasses
}

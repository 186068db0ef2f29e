/*
 * Declares the component's primary COM interface: four methods plus the properties it exposes.
 * There is no InterfaceType attribute, so the interface is treated as dual. The runtime calls its
 * members through vtable slots in declaration order, while late-bound callers use the DispIds.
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
	/// The zyjb interface reuses this GUID and extends this interface with a CoClass link.
	/// </summary>
	[ComImport]
	[TypeLibType((short)4304)]
	[Guid("3403058C-9CD1-48B1-AFE6-90C879A9F425")]
	public interface _zyjb
	{
		/// <summary>
		/// InternalCall with no body means the runtime routes each call to the COM object. Moving
		/// or inserting members shifts the vtable slots and sends calls to the wrong function.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		void Reset();
		/// <summary>
		/// The string travels as a BSTR in both directions, so the component can replace the
		/// caller's value when the call returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		void Transfer([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]  ref string OtherSoftwareCode);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		void Register([In, Out] [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LiberationKey);
		/// <summary>
		/// DispId -552 is the standard about-box dispatch id, so hosts that offer an About entry
		/// call this member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(unchecked((int)(0xFFFFFDD8)))]
		[TypeLibFunc((short)(0x0040))]
		void About();
		#region Properties (DispIds as on Axzyxt.Axzyjb)
		[DispId(1745027090)]
		THastType HashAlgorithm { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Setter only: a value can be handed to the component but never read back through this
		/// interface.
		/// </summary>
		[DispId(1745027089)]
		string LiberationKey { [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027088)]
		bool LockToComputerName { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027087)]
		bool LockToHardDrive { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027086)]
		bool LockToWindowsSerial { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027085)]
		bool LockToRandomNumber { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084)]
		string RegistryPath { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		/// <summary>
		/// Read-only, like Counter, the day counts, RegisteredUser, LastRunDate and InitialDate1
		/// below; their values come from the component.
		/// </summary>
		[DispId(1745027083)]
		string SoftwareCode { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027082)]
		string SoftwareCode_jm { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027081)]
		int Counter { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027080)]
		int UsedDays { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027079)]
		int UsedDays_zc { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027078)]
		bool RegisteredUser { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027077)]
		string SoftwareName { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027076)]
		string Salt { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027075)]
		short LiberationKeyLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027074)]
		short SoftwareCodeLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// A DateTime crosses the COM boundary as an OLE DATE.
		/// </summary>
		[DispId(1745027073)]
		DateTime LastRunDate { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// UnmanagedType.Struct on an object return means the value arrives as a VARIANT. Callers
		/// must check its runtime type before using it.
		/// </summary>
		[DispId(1745027072)]
		object InitialDate1 { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
		#endregion Properties


	}
	#endregion Interfaces
}

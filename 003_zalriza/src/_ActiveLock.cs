/*
 * Describes the control's incoming dual interface, so members can be called either through vtable
 * slots or through IDispatch by dispatch ID. ActiveLockClass carries the same members with
 * identical DispIds, and a reference of this type reaches the same COM methods.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// FDual and the default interface type make this dual. For a ComImport interface the
	/// declaration order fixes the vtable slots, so reordering, adding or removing members would
	/// send calls to the wrong COM method.
	/// </summary>
	[Guid("4EFC907C-296A-481F-8E34-49E05B7827D7")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _ActiveLock
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		void Reset();

		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Transfer([MarshalAs(UnmanagedType.BStr)][In][Out] ref string OtherSoftwareCode);

		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Register([MarshalAs(UnmanagedType.BStr)][In][Out] ref string LiberationKey);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-552)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void About();
		#region Properties (DispIds as on Axzy.AxActiveLock)
		[DispId(1745027087)]
		THastType HashAlgorithm { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// With only a setter, this property takes a single vtable slot rather than a get/set pair.
		/// </summary>
		[DispId(1745027086)]
		string LiberationKey { [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027085)]
		bool LockToComputerName { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084)]
		bool LockToHardDrive { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027083)]
		bool LockToWindowsSerial { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027082)]
		bool LockToRandomNumber { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027081)]
		string RegistryPath { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027080)]
		string SoftwareCode { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027079)]
		int Counter { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027078)]
		int UsedDays { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027077)]
		bool RegisteredUser { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027076)]
		string SoftwareName { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027075)]
		string Salt { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027074)]
		short LiberationKeyLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027073)]
		short SoftwareCodeLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// The runtime converts the COM DATE value to DateTime on return.
		/// </summary>
		[DispId(1745027072)]
		System.DateTime LastRunDate { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		#endregion Properties
	}
}

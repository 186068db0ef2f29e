/*
 * Declares the managed face of a COM control as a ComImport coclass. Its methods and properties
 * have no managed body, and the runtime routes them to the COM object. Calls reach the object by
 * the same dispatch IDs as _ActiveLock. The control's outgoing notifications use the __ActiveLock
 * source interface and surface as the three events. The class keeps no state of its own, and every
 * value read through it lives in the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// For a ComImport class this Guid is the class ID used to create the COM object, so changing
	/// it makes creation look up a different class.
	/// </summary>
	[Guid("904CD1A7-6C21-4FBD-970E-1D2FB64B3254")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("zalriza.__ActiveLock\0\0")]
	[TypeLibType(TypeLibTypeFlags.FControl)]
	public class ActiveLockClass : _ActiveLock, ActiveLock, __ActiveLock_Event
	{
		/// <summary>
		/// InternalCall with extern means the runtime forwards the call to the COM object, so each
		/// DispId here has to equal the one on _ActiveLock for the same member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void Reset();

		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Transfer([MarshalAs(UnmanagedType.BStr)][In][Out] ref string OtherSoftwareCode);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void Register([MarshalAs(UnmanagedType.BStr)][In][Out] ref string LiberationKey);

		/// <summary>
		/// -552 is the standard dispatch ID for an About box, and FHidden keeps the method out of
		/// type-library browsers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-552)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void About();
		#region Properties and events (DispIds as on Axzy.AxActiveLock)
		[DispId(1745027087)]
		public virtual extern THastType HashAlgorithm { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Only a setter is declared, so the key can be written but not read back through this
		/// property.
		/// </summary>
		[DispId(1745027086)]
		public virtual extern string LiberationKey { [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027085)]
		public virtual extern bool LockToComputerName { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027084)]
		public virtual extern bool LockToHardDrive { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027083)]
		public virtual extern bool LockToWindowsSerial { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027082)]
		public virtual extern bool LockToRandomNumber { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027081)]
		public virtual extern string RegistryPath { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		/// <summary>
		/// SoftwareCode, Counter, UsedDays, RegisteredUser and LastRunDate have getters only, and
		/// their values come from the COM object.
		/// </summary>
		[DispId(1745027080)]
		public virtual extern string SoftwareCode { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		[DispId(1745027079)]
		public virtual extern int Counter { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027078)]
		public virtual extern int UsedDays { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027077)]
		public virtual extern bool RegisteredUser { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(1745027076)]
		public virtual extern string SoftwareName { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027075)]
		public virtual extern string Salt { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(1745027074)]
		public virtual extern short LiberationKeyLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027073)]
		public virtual extern short SoftwareCodeLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1745027072)]
		public virtual extern System.DateTime LastRunDate { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// The three events correspond to the three methods of __ActiveLock, and each handler is
		/// reached through an __ActiveLock_SinkHelper.
		/// </summary>
		public virtual extern event __ActiveLock_RegistrationEventHandler Registration;
		public virtual extern event __ActiveLock_TransferenceEventHandler Transference;
		public virtual extern event __ActiveLock_InvalidDateEventHandler InvalidDate;
		#endregion Properties and events
	}
}

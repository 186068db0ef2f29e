using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// Managed view of the COM class. Its events come from the __ActiveLock source interface named
	/// in ComSourceInterfaces.
	/// </summary>
	[Guid("904CD1A7-6C21-4FBD-970E-1D2FB64B3254")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("zalriza.__ActiveLock\0\0")]
	[TypeLibType(TypeLibTypeFlags.FControl)]
	public class ActiveLockClass : _ActiveLock, ActiveLock, __ActiveLock_Event
	{
		/// <summary>
		/// The DispIds must match the _ActiveLock interface, or late-bound calls will reach the
		/// wrong member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void Reset();

		/// <summary>
		/// The BStr passed in/out is a code that the component may replace during the call.
		/// </summary>
		[DispId(1610809362)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Transfer([MarshalAs(UnmanagedType.BStr)][In][Out] ref string OtherSoftwareCode);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void Register([MarshalAs(UnmanagedType.BStr)][In][Out] ref string LiberationKey);

		/// <summary>
		/// DispId -552 is the standard COM About-box dispatch ID.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-552)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void About();
	}
}

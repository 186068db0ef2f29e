using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// Dual, dispatchable default interface. The DispIds and their order must match the type
	/// library.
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

		/// <summary>
		/// LiberationKey is marshalled as a BStr in both directions. The component may change the
		/// caller's string.
		/// </summary>
		[DispId(1610809363)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Register([MarshalAs(UnmanagedType.BStr)][In][Out] ref string LiberationKey);

		/// <summary>
		/// Hidden standard About method, dispatch ID -552.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-552)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void About();
	}
}

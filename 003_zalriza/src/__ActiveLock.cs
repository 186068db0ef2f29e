/*
 * Declares the outgoing interface the COM control calls on subscribers, dispatch-only with IDs 1
 * to 3. __ActiveLock_SinkHelper implements it to forward each call to a delegate.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zalriza
{
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("734717A7-6808-4E8A-8B56-582EA2691372")]
	[ComImport]
	public interface __ActiveLock
	{
		/// <summary>
		/// PreserveSig applies no HRESULT conversion, and the ref bool lets a handler change
		/// WasSuccessful before control returns to the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void Registration([In][Out] ref bool WasSuccessful);

		[DispId(2)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Transference([In][Out] ref bool WasSuccessful, [MarshalAs(UnmanagedType.BStr)][In][Out] ref string LiberationKey);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void InvalidDate();
	}
}

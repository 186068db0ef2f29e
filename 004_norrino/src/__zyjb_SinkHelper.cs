/*
 * Turns calls on the __zyjb event interface into calls of ordinary .NET delegates. Each interface
 * method checks its matching delegate field and invokes it when one is set. Ref arguments are
 * passed straight through, so any change a handler makes flows back to the COM caller.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace norrino
{
	#region Typdefs



	#endregion Typdefs

	#region Structures



	#endregion Structures

	#region Interfaces

	#endregion Interfaces

	#region EventHandlers
	[ComVisible(false)]
	public delegate void __zyjb_RegistrationEventHandler([In, Out] ref bool WasSuccessful);

	[ComVisible(false)]
	public delegate void __zyjb_TransferenceEventHandler([In, Out]  ref bool WasSuccessful, [In, Out]  [MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LiberationKey);

	[ComVisible(false)]
	public delegate void __zyjb_InvalidDateEventHandler();



	#endregion EventHandlers
	#region COM Sink Helper
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class __zyjb_SinkHelper : __zyjb
	{

		#region Internal Variables
		/// <summary>
		/// A null field means the event is ignored: the method returns, and the ref arguments keep
		/// the values the caller passed in.
		/// </summary>
		public __zyjb_RegistrationEventHandler m_RegistrationDelegate;
		public __zyjb_TransferenceEventHandler m_TransferenceDelegate;
		public __zyjb_InvalidDateEventHandler m_InvalidDateDelegate;

		/// <summary>
		/// Set to 0 by the constructor; nothing in this class reads or changes it afterwards.
		/// </summary>
		public int m_dwCookie;
		#endregion Internal Variables

		#region __zyjb Members
		public void Registration(ref bool wasSuccessful)
		{
			if (m_RegistrationDelegate != null)
			{
				m_RegistrationDelegate(ref wasSuccessful);
				return;

			}
			else
			{
				return;
			}
		}
		public void Transference(ref bool wasSuccessful, ref string liberationKey)
		{
			if (m_TransferenceDelegate != null)
			{
				m_TransferenceDelegate(ref wasSuccessful, ref liberationKey);
				return;

			}
			else
			{
				return;
			}
		}
		public void InvalidDate()
		{
			if (m_InvalidDateDelegate != null)
			{
				m_InvalidDateDelegate();
				return;

			}
			else
			{
				return;
			}
		}
		#endregion __zyjb Members

		/// <summary>
		/// Internal, so only this assembly can create a helper, and each new helper starts with no
		/// handlers attached.
		/// </summary>
		internal __zyjb_SinkHelper()
		{
			m_dwCookie = 0;
			m_RegistrationDelegate = null;
			m_TransferenceDelegate = null;
			m_InvalidDateDelegate = null;
		}
	}

	#endregion COM Sink Helper
}

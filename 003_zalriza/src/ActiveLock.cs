using System.Runtime.InteropServices;

namespace zalriza
{
	/// <summary>
	/// The coclass interface: shares _ActiveLock's GUID, and CoClass lets "new ActiveLock()" create
	/// an ActiveLockClass.
	/// </summary>
	[Guid("4EFC907C-296A-481F-8E34-49E05B7827D7")]
	[CoClass(typeof(ActiveLockClass))]
	[ComImport]
	public interface ActiveLock : _ActiveLock
	{
	}
}

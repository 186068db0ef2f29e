/*
 * Int-backed choices 0 through 5, taken and returned by the COM HashAlgorithm property.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace norrino
{

	#region Typdefs


	[Guid("28306E0B-24A4-45FF-B97D-8DA74F94AA36")]
	public enum THastType : int
	{
		htSHA1AA1 = 0,
		htSHA1AA2 = 1,
		htMD5AA1 = 2,
		htMD5AA2 = 3,
		htMD5AB1 = 4,
		htMD5AB2 = 5,
	}





	#endregion Typdefs
}

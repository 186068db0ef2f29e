/*
 * Names six hash algorithm choices for the HashAlgorithm property.
 */
using System.Runtime.InteropServices;

namespace zalriza
{
	[Guid("44DBB130-0132-465D-8F01-E6958C94DCB0")]
	public enum THastType
	{
		htSHA1AA1,
		htSHA1AA2,
		htMD5AA1,
		htMD5AA2,
		htMD5AB1,
		htMD5AB2
	}
}

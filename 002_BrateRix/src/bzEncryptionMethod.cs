/*
 * Encryption methods numbered 0 to 2, with bemNone as the zero default.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("4529934F-79AF-4201-B9FB-02B228E80A6B")]
	public enum bzEncryptionMethod
	{
		bemNone,
		bemStandard,
		bemWinZipAES,
	}
}

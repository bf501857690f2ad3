/*
 * Operation states numbered 0 to 10, with boIdle as the zero default.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("0C48D6C4-DEFA-49AF-BE41-7714C0B6AF06")]
	public enum bzOperation
	{
		boIdle,
		boListing,
		boZipping,
		boUnzipping,
		boDeleting,
		boTesting,
		boMoving,
		boConverting,
		boRepairing,
		boGettingZipComment,
		boSettingZipComment,
	}
}

/*
 * Timestamp modes numbered 0 to 2, with btsNone as zero.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("E131309E-0BB3-4478-B212-652F8E1B5C00")]
	public enum bzTimestamps
	{
		btsNone,
		btsFileTimes,
		btsExtendedTimestamps,
	}
}

/*
 * Compression method codes with explicit, non-consecutive values, so any number in the gaps casts
 * to an unnamed value.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("715CFCCD-73F7-4E2B-94DA-B1FB850F252F")]
	public enum bzCompressionMethod
	{
		bcmStore = 0,
		bcmDeflate = 8,
		bcmDeflate64 = 9,
		bcmBZip2 = 12,
		bcmLZMA = 14,
		bcmPPMd = 98,
	}
}

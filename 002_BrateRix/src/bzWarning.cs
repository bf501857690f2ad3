/*
 * Warning codes listed out of numeric order: 301 follows 305, and 317 equals
 * bzSkippingReason.bsrLocalHeaderData.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("EB292EA4-E827-4C5F-9FB1-DDA710D44C71")]
	public enum bzWarning
	{
		bwrFileNotMatched = 300,
		bwrRemoveFile = 305,
		bwrFileNameTooLong = 301,
		bwrInvalidMemoryData = 400,
		bwrLocalHeaderData = 317,
	}
}

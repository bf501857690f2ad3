/*
 * Two conversion directions, numbered 0 and 1 implicitly.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("D76EA7F3-1363-429D-9686-F8F7503C29BD")]
	public enum bzConversionType
	{
		bctZipToSfx,
		bctSfxToZip,
	}
}

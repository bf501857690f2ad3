/*
 * Power-of-two GUI flags; bsgAll is 65535, which sets all 16 low bits and so includes every named
 * flag.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("8AF45DCB-1AFC-4BBE-84F6-7B6AD1C19867")]
	public enum bzSfxGui
	{
		bsgNone = 0,
		bsgUnzipOptions = 1,
		bsgProgressBar = 2,
		bsgAboutBox = 4,
		bsgPrompts = 8,
		bsgResults = 16,
		bsgAll = 65535,
	}
}

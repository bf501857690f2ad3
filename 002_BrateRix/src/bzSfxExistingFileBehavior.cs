/*
 * Three behaviours numbered 0 to 2, with bseAsk as the zero default.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("7132E497-D93B-4926-AFC5-59AF19FEB90A")]
	public enum bzSfxExistingFileBehavior
	{
		bseAsk,
		bseSkip,
		bseOverwrite,
	}
}

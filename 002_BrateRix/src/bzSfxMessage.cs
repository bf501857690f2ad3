/*
 * Two sfx message kinds, numbered 0 and 1 implicitly.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("A8FA642A-B7AF-4C29-B18E-99AADAD686D7")]
	public enum bzSfxMessage
	{
		bsmStartup,
		bsmAboutBox,
	}
}

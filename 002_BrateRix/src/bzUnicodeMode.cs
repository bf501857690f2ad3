/*
 * Two Unicode modes: bumStandard is 0 and bumLegacy is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("A70AA415-A052-4D14-8BC1-4664B25B99E6")]
	public enum bzUnicodeMode
	{
		bumStandard,
		bumLegacy,
	}
}

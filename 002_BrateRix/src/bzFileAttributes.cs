/*
 * File attribute flags with power-of-two values, so members combine with bitwise OR; the value 64
 * is not defined.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("06319267-DAC2-4931-99A0-725CBAA1616E")]
	public enum bzFileAttributes
	{
		bfaNone = 0,
		bfaReadOnly = 1,
		bfaHidden = 2,
		bfaSystem = 4,
		bfaVolume = 8,
		bfaFolder = 16,
		bfaArchive = 32,
		bfaNormal = 128,
		bfaTemporary = 256,
	}
}

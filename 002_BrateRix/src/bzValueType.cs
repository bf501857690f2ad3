/*
 * Fourteen members, numbered 0 to 13, whose names match the other enums in this namespace, such as
 * bvtSfxGui for bzSfxGui.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("76E52356-FE6B-4894-885C-18C938B9DBE9")]
	public enum bzValueType
	{
		bvtError,
		bvtWarning,
		bvtSkippingReason,
		bvtOperation,
		bvtDataMedium,
		bvtCompressionMethod,
		bvtEncryptionMethod,
		bvtFileAttribute,
		bvtTimestampsType,
		bvtConversionType,
		bvtSfxMessages,
		bvtUnicodeMode,
		bvtSfxGui,
		bvtSfxExistingFileBehavior,
	}
}

/*
 * Delegate for a notification whose arguments are all input-only, so a handler can read the entry
 * details and the bzSkippingReason but cannot change any of them.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrateRix
{
	/// <summary>
	/// Each size arrives as two separate int values, one for the high half and one for the low
	/// half.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IBrateRixEvents_SkippingFileEventHandler([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In] bzDataMedium bdmExternalMedium, [In][MarshalAs(UnmanagedType.BStr)] string sExternalFileName, [In][MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In] int lDiskNumber, [In] bzSkippingReason bsrSkippingReason);
}

/*
 * Delegate that mixes arguments: the entry details are input-only, while the destination medium
 * and name, the three timestamps, the attributes, the password and bSkipFile are passed by
 * reference for the handler to rewrite.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrateRix
{
	/// <summary>
	/// The compression details, sizes, CRC, encryption method and disk number are passed by value,
	/// so a handler's changes to them are not returned to the caller.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IBrateRixEvents_UnzippingFileEventHandler([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][Out] ref bzDataMedium bdmDestinationMedium, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string sDestinationFileName, [In][MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In][Out] ref DateTime dtLastModified, [In][Out] ref DateTime dtLastAccessed, [In][Out] ref DateTime dtCreated, [In][Out] ref bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber, [In][Out] ref bool bSkipFile);
}

/*
 * Delegate for handling the RepairingFile notification.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its parameters match _IBrateRixEvents.RepairingFile one for one. Every argument is [In], so
    /// a handler of this type can only read the entry details.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_RepairingFileEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In] int lDiskNumber);
}

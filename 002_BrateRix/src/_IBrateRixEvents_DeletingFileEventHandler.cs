/*
 * Delegate for handling the DeletingFile notification from the event interface.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its parameters match _IBrateRixEvents.DeletingFile one for one, including the by-ref
    /// bSkipFile. Keep the two in step whenever either one changes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_DeletingFileEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In, Out] ref bool bSkipFile);
}

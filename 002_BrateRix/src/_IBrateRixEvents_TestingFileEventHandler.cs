namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Mirrors TestingFile. Only sPassword goes back to the component.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_TestingFileEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber);
}

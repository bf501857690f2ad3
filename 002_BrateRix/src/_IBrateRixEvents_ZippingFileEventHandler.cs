namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Mirrors ZippingFile. The ref parameters let the handler rename the entry, change its comment,
    /// method, times, attributes, encryption and password, or set bSkipFile to leave it out.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_ZippingFileEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sFileName, [In] bzDataMedium bdmSourceMedium, [In, MarshalAs(UnmanagedType.BStr)] string sSourceFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sComment, [In, Out] ref bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In, Out] ref DateTime dtLastModified, [In, Out] ref DateTime dtLastAccessed, [In, Out] ref DateTime dtCreated, [In, Out] ref bzFileAttributes bfaAttributes, [In, Out] ref bzEncryptionMethod bemEncryptionMethod, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber, [In, Out] ref bool bSkipFile);
}

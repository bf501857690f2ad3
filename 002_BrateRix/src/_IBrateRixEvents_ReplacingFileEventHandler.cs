/*
 * Delegate for handling the ReplacingFile request.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its parameters match _IBrateRixEvents.ReplacingFile one for one. It pairs new and Orig
    /// sizes, dates and attributes, and returns only the by-ref bReplaceFile.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_ReplacingFileEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] int lSizeHigh, [In] int lSizeLow, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] int lOrigSizeHigh, [In] int lOrigSizeLow, [In] DateTime dtOrigLastModified, [In] DateTime dtOrigLastAccessed, [In] DateTime dtOrigCreated, [In] bzFileAttributes bfaOrigAttributes, [In, Out] ref bool bReplaceFile);
}

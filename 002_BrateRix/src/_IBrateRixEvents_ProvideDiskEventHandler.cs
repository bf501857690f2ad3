/*
 * Delegate for handling ProvideDisk.
 */
namespace BrateRix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its ref sFilePath and bDiskProvided mirror the interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_ProvideDiskEventHandler([In] int lDiskNumber, [In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sFilePath, [In, Out] ref bool bDiskProvided);
}

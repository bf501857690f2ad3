namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Mirrors ReturningBuffer. vaData holds part lFilePart of the data, and bEndOfData marks the
    /// last part.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_ReturningBufferEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFilePart, [In, MarshalAs(UnmanagedType.Struct)] ref object vaData, [In] bool bEndOfData);
}

namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Mirrors RetrievingBuffer. The handler assigns the next part of the data to vaData and sets
    /// bEndOfData on the last part.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_RetrievingBufferEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFilePart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vaData, [In, Out] ref bool bEndOfData);
}

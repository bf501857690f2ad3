namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Mirrors Warning, and both arguments are input only.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_WarningEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] bzWarning bwrWarningCode);
}

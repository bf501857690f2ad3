/*
 * Delegate for handling IncorrectPassword.
 */
namespace BrateRix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its ref sPassword and bCancel mirror the interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_IncorrectPasswordEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In, Out] ref bool bCancel);
}

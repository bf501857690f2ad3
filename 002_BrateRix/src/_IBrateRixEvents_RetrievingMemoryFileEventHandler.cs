/*
 * Delegate for an event whose arguments are all passed by reference, so a handler can read each
 * value and also replace it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrateRix
{
	/// <summary>
	/// ComVisible(false) keeps this delegate out of COM type export, so COM clients never see it.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IBrateRixEvents_RetrievingMemoryFileEventHandler([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sFileName, [In][Out] ref int lUncompressedSizeHigh, [In][Out] ref int lUncompressedSizeLow, [In][Out] ref DateTime dtLastModified, [In][Out] ref DateTime dtLastAccessed, [In][Out] ref DateTime dtCreated, [In][Out] ref bzFileAttributes bfaAttributes, [In][Out] ref bool bFileProvided);
}

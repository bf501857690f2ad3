/*
 * Delegate for ReadingContentsTable.
 */
namespace BrateRix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Matches the interface's counts and short percentage.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_ReadingContentsTableEventHandler([In] int lFilesRead, [In] int lFilesTotal, [In] short nFilesPercentage);
}

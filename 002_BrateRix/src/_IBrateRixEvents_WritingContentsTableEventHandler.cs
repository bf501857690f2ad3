/*
 * Progress delegate that reports files written, total files and a short percentage, all as
 * input-only values.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[ComVisible(false)]
	public delegate void _IBrateRixEvents_WritingContentsTableEventHandler([In] int lFilesWritten, [In] int lFilesTotal, [In] short nFilesPercentage);
}

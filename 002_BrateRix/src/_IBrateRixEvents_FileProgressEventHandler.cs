/*
 * Delegate for handling the FileProgress notification.
 */
namespace BrateRix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its parameters match _IBrateRixEvents.FileProgress one for one. All are [In], so per-file
    /// and operation counters, as High/Low pairs, only flow to the handler.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_FileProgressEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFileUncompressedSizeHigh, [In] int lFileUncompressedSizeLow, [In] int lFileCompressedSizeHigh, [In] int lFileCompressedSizeLow, [In] int lFileProcessedBytesHigh, [In] int lFileProcessedBytesLow, [In] short nFilePercentage, [In] int lOperationProcessedBytesHigh, [In] int lOperationProcessedBytesLow, [In] int lOperationSkippedBytesHigh, [In] int lOperationSkippedBytesLow, [In] int lOperationTotalBytesHigh, [In] int lOperationTotalBytesLow, [In] short nOperationPercentage, [In] int lNewProcessedBytes);
}

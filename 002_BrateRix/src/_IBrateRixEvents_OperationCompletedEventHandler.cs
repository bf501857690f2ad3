/*
 * Delegate for handling OperationCompleted.
 */
namespace BrateRix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Its parameters match the interface method one for one, ending with the bzError result.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IBrateRixEvents_OperationCompletedEventHandler([In] int lTotalFiles, [In] int lProcessedFiles, [In] int lSkippedFiles, [In] int lTotalBytesHigh, [In] int lTotalBytesLow, [In] int lProcessedBytesHigh, [In] int lProcessedBytesLow, [In] int lSkippedBytesHigh, [In] int lSkippedBytesLow, [In] int lOutputBytesHigh, [In] int lOutputBytesLow, [In] short nCompressionFactor, [In] bzError beResult);
}

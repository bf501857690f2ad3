/*
 * Exposes the eighteen callbacks of the component's _IBrateRixEvents source interface as .NET
 * events, each typed by its own delegate. ComVisible(false) and the hidden type-library flag keep
 * this managed view out of what COM clients see.
 */
namespace BrateRix
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The component's events as .NET events. On a COM object the runtime hands each add and
    /// remove to _IBrateRixEvents_EventProvider; a managed class implements them itself.
    /// </summary>
    [ComEventInterface(typeof(_IBrateRixEvents), typeof(_IBrateRixEvents_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IBrateRixEvents_Event
    {
        event _IBrateRixEvents_ListingFileEventHandler ListingFile;
        /// <summary>
        /// Handlers can rename, alter or skip an entry before it is written, through the delegate's
        /// ref parameters.
        /// </summary>
        event _IBrateRixEvents_ZippingFileEventHandler ZippingFile;
        event _IBrateRixEvents_RepairingFileEventHandler RepairingFile;
        event _IBrateRixEvents_SkippingFileEventHandler SkippingFile;
        event _IBrateRixEvents_ReplacingFileEventHandler ReplacingFile;
        /// <summary>
        /// RetrievingBuffer asks handlers for data part by part until one sets bEndOfData.
        /// ReturningBuffer below hands data out in parts the same way.
        /// </summary>
        event _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBuffer;
        event _IBrateRixEvents_ReturningBufferEventHandler ReturningBuffer;
        event _IBrateRixEvents_UnzippingFileEventHandler UnzippingFile;
        event _IBrateRixEvents_TestingFileEventHandler TestingFile;
        event _IBrateRixEvents_DeletingFileEventHandler DeletingFile;
        event _IBrateRixEvents_FileProgressEventHandler FileProgress;
        event _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTable;
        event _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTable;
        event _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPassword;
        event _IBrateRixEvents_ProvideDiskEventHandler ProvideDisk;
        event _IBrateRixEvents_OperationCompletedEventHandler OperationCompleted;
        event _IBrateRixEvents_WarningEventHandler Warning;
        event _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFile;
    }
}

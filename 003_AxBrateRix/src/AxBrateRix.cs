/*
 * Receives the callbacks of the BrateRix._IBrateRixEvents interface for an AxBrateRix instance and
 * passes each one on to that parent. Every callback follows the same path: it packs its arguments
 * into a matching _IBrateRixEvents_*Event object, calls the parent's RaiseOn method with the
 * parent as the first argument, and then copies the event object's fields back into any parameters
 * passed by ref, so values changed during that call reach the caller. Parameters passed by value
 * only go into the event object and are never returned. The second namespace block declares a
 * delegate type for each event object, taking a sender and that object.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using System.Windows.Forms;
namespace AxBrateRix
{
    /// <summary>
    /// ClassInterface(None) stops COM from getting an automatic class interface, so COM reaches
    /// this object only through the interfaces it implements, here _IBrateRixEvents. Every callback
    /// is virtual, so a subclass can override just one; an override that does not call the base
    /// method also skips the copy-back, and its ref arguments go back unchanged unless it sets them
    /// itself.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
       public class AxBrateRixEventMulticaster: BrateRix._IBrateRixEvents {
       //Reference back to the parent control
       private AxBrateRix parent;
       
       //constructor simply initializes the parent reference
       public AxBrateRixEventMulticaster(AxBrateRix parent) {
                       // The reference is not checked here and is never reassigned afterwards, so
                       // one sink always forwards to the same control.
                       this.parent = parent;
                       }
       
       /// <summary>
       /// Report-only callback: every parameter is by value, so nothing set during the
       /// RaiseOnListingFile call flows back. Sizes arrive as separate High and Low ints and are
       /// passed on as two values; nothing in this class combines them.
       /// </summary>
       public virtual void ListingFile(string sFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, int lDiskNumber) {
                       // Arguments go in by position, in signature order; the event type's
                       // constructor must keep that order, because swapping two int or DateTime
                       // arguments would still compile.
                       _IBrateRixEvents_ListingFileEvent  e = new _IBrateRixEvents_ListingFileEvent(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber);
                       // The parent, not this sink, is passed as the sender, so handlers see the
                       // control that owns the event.
                       parent.RaiseOnListingFile(parent, e);
         }
       /// <summary>
       /// Every ref parameter is written back after the raise, so a handler can change the entry
       /// name, comment, compression and encryption methods, timestamps, attributes and password,
       /// or set bSkipFile. bdmSourceMedium, sSourceFileName, the uncompressed sizes and
       /// lDiskNumber are by value and cannot be changed this way.
       /// </summary>
       public virtual void ZippingFile(ref string sFileName, BrateRix.bzDataMedium bdmSourceMedium, string sSourceFileName, ref string sComment, ref BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, ref System.DateTime dtLastModified, ref System.DateTime dtLastAccessed, ref System.DateTime dtCreated, ref BrateRix.bzFileAttributes bfaAttributes, ref BrateRix.bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber, ref bool bSkipFile) {
                       _IBrateRixEvents_ZippingFileEvent  e = new _IBrateRixEvents_ZippingFileEvent(sFileName, bdmSourceMedium, sSourceFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, sPassword, lDiskNumber, bSkipFile);
                       // The copy-back below runs only if this call returns normally; if it
                       // throws, no ref argument is updated and the exception leaves this method.
                       parent.RaiseOnZippingFile(parent, e);
                                            // Each ref argument is overwritten from the event
                                            // object even when no handler touched it; in that case
                                            // it gets back the value the object was built with.
                                            sFileName = e.sFileName;
                        sComment = e.sComment;
                        bcmCompressionMethod = e.bcmCompressionMethod;
                        dtLastModified = e.dtLastModified;
                        dtLastAccessed = e.dtLastAccessed;
                        dtCreated = e.dtCreated;
                        bfaAttributes = e.bfaAttributes;
                        bemEncryptionMethod = e.bemEncryptionMethod;
                        sPassword = e.sPassword;
                        bSkipFile = e.bSkipFile;
         }
       /// <summary>
       /// A handler can change the destination medium and file name, the timestamps and attributes,
       /// supply sPassword, or set bSkipFile. The compression method, CRC, sizes, compression
       /// factor and bemEncryptionMethod are by value and read-only from here.
       /// </summary>
       public virtual void UnzippingFile(string sFileName, ref BrateRix.bzDataMedium bdmDestinationMedium, ref string sDestinationFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, ref System.DateTime dtLastModified, ref System.DateTime dtLastAccessed, ref System.DateTime dtCreated, ref BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber, ref bool bSkipFile) {
                       _IBrateRixEvents_UnzippingFileEvent  e = new _IBrateRixEvents_UnzippingFileEvent(sFileName, bdmDestinationMedium, sDestinationFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, sPassword, lDiskNumber, bSkipFile);
                       parent.RaiseOnUnzippingFile(parent, e);
                                            // Eight ref arguments are written back. Unlike in
                                            // ZippingFile, sFileName and sComment are by value
                                            // here, so a handler cannot change them through this
                                            // callback.
                                            bdmDestinationMedium = e.bdmDestinationMedium;
                        sDestinationFileName = e.sDestinationFileName;
                        dtLastModified = e.dtLastModified;
                        dtLastAccessed = e.dtLastAccessed;
                        dtCreated = e.dtCreated;
                        bfaAttributes = e.bfaAttributes;
                        sPassword = e.sPassword;
                        bSkipFile = e.bSkipFile;
         }
       /// <summary>
       /// bSkipFile is the only ref parameter, so the only decision returned is whether to skip
       /// this entry; all descriptive values go one way.
       /// </summary>
       public virtual void DeletingFile(string sFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, ref bool bSkipFile) {
                       _IBrateRixEvents_DeletingFileEvent  e = new _IBrateRixEvents_DeletingFileEvent(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, bSkipFile);
                       parent.RaiseOnDeletingFile(parent, e);
                                            // If no handler changes the field, the caller gets
                                            // back the bSkipFile it passed in.
                                            bSkipFile = e.bSkipFile;
         }
       /// <summary>
       /// sPassword is the only value returned, so a handler can supply a password for this entry
       /// during the raise.
       /// </summary>
       public virtual void TestingFile(string sFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber) {
                       _IBrateRixEvents_TestingFileEvent  e = new _IBrateRixEvents_TestingFileEvent(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, sPassword, lDiskNumber);
                       parent.RaiseOnTestingFile(parent, e);
                                            // The password comes back from the event object even
                                            // if unchanged, so the caller always receives the
                                            // field's final value.
                                            sPassword = e.sPassword;
         }
       /// <summary>
       /// No ref parameters, so nothing comes back from the raise; handlers can only observe.
       /// </summary>
       public virtual void RepairingFile(string sFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, int lDiskNumber) {
                       _IBrateRixEvents_RepairingFileEvent  e = new _IBrateRixEvents_RepairingFileEvent(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber);
                       parent.RaiseOnRepairingFile(parent, e);
         }
       /// <summary>
       /// Notification only: the external medium and name and bsrSkippingReason go to the handler,
       /// and no value is returned.
       /// </summary>
       public virtual void SkippingFile(string sFileName, BrateRix.bzDataMedium bdmExternalMedium, string sExternalFileName, string sComment, BrateRix.bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, Int16 nCompressionFactor, int lCRC32, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, BrateRix.bzEncryptionMethod bemEncryptionMethod, int lDiskNumber, BrateRix.bzSkippingReason bsrSkippingReason) {
                       _IBrateRixEvents_SkippingFileEvent  e = new _IBrateRixEvents_SkippingFileEvent(sFileName, bdmExternalMedium, sExternalFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber, bsrSkippingReason);
                       parent.RaiseOnSkippingFile(parent, e);
         }
       /// <summary>
       /// Carries two sets of size, timestamp and attribute values, one with the Orig prefix and
       /// one without, so a handler can compare them; the only answer returned is bReplaceFile.
       /// </summary>
       public virtual void ReplacingFile(string sFileName, string sComment, int lSizeHigh, int lSizeLow, System.DateTime dtLastModified, System.DateTime dtLastAccessed, System.DateTime dtCreated, BrateRix.bzFileAttributes bfaAttributes, int lOrigSizeHigh, int lOrigSizeLow, System.DateTime dtOrigLastModified, System.DateTime dtOrigLastAccessed, System.DateTime dtOrigCreated, BrateRix.bzFileAttributes bfaOrigAttributes, ref bool bReplaceFile) {
                       _IBrateRixEvents_ReplacingFileEvent  e = new _IBrateRixEvents_ReplacingFileEvent(sFileName, sComment, lSizeHigh, lSizeLow, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, lOrigSizeHigh, lOrigSizeLow, dtOrigLastModified, dtOrigLastAccessed, dtOrigCreated, bfaOrigAttributes, bReplaceFile);
                       parent.RaiseOnReplacingFile(parent, e);
                                            // If no handler changes the field, bReplaceFile keeps
                                            // the value passed in, so the caller's default stands.
                                            bReplaceFile = e.bReplaceFile;
         }
       /// <summary>
       /// Per-file and whole-operation counters come as High/Low int pairs, with two Int16
       /// percentages and lNewProcessedBytes. Nothing is by ref, so a handler can watch progress
       /// but has no way through this callback to stop it.
       /// </summary>
       public virtual void FileProgress(string sFileName, int lFileUncompressedSizeHigh, int lFileUncompressedSizeLow, int lFileCompressedSizeHigh, int lFileCompressedSizeLow, int lFileProcessedBytesHigh, int lFileProcessedBytesLow, Int16 nFilePercentage, int lOperationProcessedBytesHigh, int lOperationProcessedBytesLow, int lOperationSkippedBytesHigh, int lOperationSkippedBytesLow, int lOperationTotalBytesHigh, int lOperationTotalBytesLow, Int16 nOperationPercentage, int lNewProcessedBytes) {
                       _IBrateRixEvents_FileProgressEvent  e = new _IBrateRixEvents_FileProgressEvent(sFileName, lFileUncompressedSizeHigh, lFileUncompressedSizeLow, lFileCompressedSizeHigh, lFileCompressedSizeLow, lFileProcessedBytesHigh, lFileProcessedBytesLow, nFilePercentage, lOperationProcessedBytesHigh, lOperationProcessedBytesLow, lOperationSkippedBytesHigh, lOperationSkippedBytesLow, lOperationTotalBytesHigh, lOperationTotalBytesLow, nOperationPercentage, lNewProcessedBytes);
                       parent.RaiseOnFileProgress(parent, e);
         }
       /// <summary>
       /// Two values come back: sPassword and bCancel. For example, a handler that sets sPassword
       /// to a new string and leaves bCancel false returns that string and false to the caller.
       /// </summary>
       public virtual void IncorrectPassword(string sFileName, ref string sPassword, ref bool bCancel) {
                       _IBrateRixEvents_IncorrectPasswordEvent  e = new _IBrateRixEvents_IncorrectPasswordEvent(sFileName, sPassword, bCancel);
                       parent.RaiseOnIncorrectPassword(parent, e);
                                            // Both values are copied back in order after the
                                            // raise, even if the handler changed neither.
                                            sPassword = e.sPassword;
                        bCancel = e.bCancel;
         }
       /// <summary>
       /// Passes only the file name and bwrWarningCode; nothing is returned.
       /// </summary>
       public virtual void Warning(string sFileName, BrateRix.bzWarning bwrWarningCode) {
                       _IBrateRixEvents_WarningEvent  e = new _IBrateRixEvents_WarningEvent(sFileName, bwrWarningCode);
                       parent.RaiseOnWarning(parent, e);
         }
       /// <summary>
       /// Every parameter is by ref, so the handler can fill in the whole description: name, both
       /// size halves, the three timestamps, attributes and bFileProvided.
       /// </summary>
       public virtual void RetrievingMemoryFile(ref string sFileName, ref int lUncompressedSizeHigh, ref int lUncompressedSizeLow, ref System.DateTime dtLastModified, ref System.DateTime dtLastAccessed, ref System.DateTime dtCreated, ref BrateRix.bzFileAttributes bfaAttributes, ref bool bFileProvided) {
                       _IBrateRixEvents_RetrievingMemoryFileEvent  e = new _IBrateRixEvents_RetrievingMemoryFileEvent(sFileName, lUncompressedSizeHigh, lUncompressedSizeLow, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bFileProvided);
                       parent.RaiseOnRetrievingMemoryFile(parent, e);
                                            // All eight values are copied back in signature order;
                                            // if no handler sets them, the caller receives its own
                                            // inputs again.
                                            sFileName = e.sFileName;
                        lUncompressedSizeHigh = e.lUncompressedSizeHigh;
                        lUncompressedSizeLow = e.lUncompressedSizeLow;
                        dtLastModified = e.dtLastModified;
                        dtLastAccessed = e.dtLastAccessed;
                        dtCreated = e.dtCreated;
                        bfaAttributes = e.bfaAttributes;
                        bFileProvided = e.bFileProvided;
         }
       /// <summary>
       /// vaData is typed as object, so whatever the handler assigns, including null, is handed
       /// back as it is with no conversion here; sFileName and lFilePart go one way.
       /// </summary>
       public virtual void RetrievingBuffer(string sFileName, int lFilePart, ref System.Object vaData, ref bool bEndOfData) {
                       _IBrateRixEvents_RetrievingBufferEvent  e = new _IBrateRixEvents_RetrievingBufferEvent(sFileName, lFilePart, vaData, bEndOfData);
                       parent.RaiseOnRetrievingBuffer(parent, e);
                                            // vaData and bEndOfData both come back from the same
                                            // raise, so a handler sets them together in one call.
                                            vaData = e.vaData;
                        bEndOfData = e.bEndOfData;
         }
       /// <summary>
       /// Same shape as RetrievingBuffer, but bEndOfData is by value here, so only vaData is
       /// returned and a handler's change to the end flag is dropped.
       /// </summary>
       public virtual void ReturningBuffer(string sFileName, int lFilePart, ref System.Object vaData, bool bEndOfData) {
                       _IBrateRixEvents_ReturningBufferEvent  e = new _IBrateRixEvents_ReturningBufferEvent(sFileName, lFilePart, vaData, bEndOfData);
                       parent.RaiseOnReturningBuffer(parent, e);
                                            // vaData goes back as whatever object the event field
                                            // holds after the raise.
                                            vaData = e.vaData;
         }
       /// <summary>
       /// File counts come as ints with a ready-made Int16 percentage; nothing here computes it
       /// from lFilesRead and lFilesTotal, and nothing is returned.
       /// </summary>
       public virtual void ReadingContentsTable(int lFilesRead, int lFilesTotal, Int16 nFilesPercentage) {
                       _IBrateRixEvents_ReadingContentsTableEvent  e = new _IBrateRixEvents_ReadingContentsTableEvent(lFilesRead, lFilesTotal, nFilesPercentage);
                       parent.RaiseOnReadingContentsTable(parent, e);
         }
       /// <summary>
       /// Same one-way shape as ReadingContentsTable, with lFilesWritten in place of lFilesRead.
       /// </summary>
       public virtual void WritingContentsTable(int lFilesWritten, int lFilesTotal, Int16 nFilesPercentage) {
                       _IBrateRixEvents_WritingContentsTableEvent  e = new _IBrateRixEvents_WritingContentsTableEvent(lFilesWritten, lFilesTotal, nFilesPercentage);
                       parent.RaiseOnWritingContentsTable(parent, e);
         }
       /// <summary>
       /// lDiskNumber and sFileName go out; sFilePath and bDiskProvided come back, so a handler
       /// answers with a path and a flag in one call.
       /// </summary>
       public virtual void ProvideDisk(int lDiskNumber, string sFileName, ref string sFilePath, ref bool bDiskProvided) {
                       _IBrateRixEvents_ProvideDiskEvent  e = new _IBrateRixEvents_ProvideDiskEvent(lDiskNumber, sFileName, sFilePath, bDiskProvided);
                       parent.RaiseOnProvideDisk(parent, e);
                                            // Both answers are copied back even if unchanged, so
                                            // the caller sees its own inputs when no handler
                                            // responds.
                                            sFilePath = e.sFilePath;
                        bDiskProvided = e.bDiskProvided;
         }
       /// <summary>
       /// Final counts, byte totals as High/Low pairs, the compression factor and beResult are all
       /// by value, so a handler can read the outcome but cannot change anything the caller sees.
       /// </summary>
       public virtual void OperationCompleted(int lTotalFiles, int lProcessedFiles, int lSkippedFiles, int lTotalBytesHigh, int lTotalBytesLow, int lProcessedBytesHigh, int lProcessedBytesLow, int lSkippedBytesHigh, int lSkippedBytesLow, int lOutputBytesHigh, int lOutputBytesLow, Int16 nCompressionFactor, BrateRix.bzError beResult) {
                       _IBrateRixEvents_OperationCompletedEvent  e = new _IBrateRixEvents_OperationCompletedEvent(lTotalFiles, lProcessedFiles, lSkippedFiles, lTotalBytesHigh, lTotalBytesLow, lProcessedBytesHigh, lProcessedBytesLow, lSkippedBytesHigh, lSkippedBytesLow, lOutputBytesHigh, lOutputBytesLow, nCompressionFactor, beResult);
                       parent.RaiseOnOperationCompleted(parent, e);
         }

    }
}
namespace AxBrateRix
{
    /// <summary>
    /// There is one delegate per event object; each handler takes Object sender, which the
    /// callbacks above give as the parent AxBrateRix, and the event object itself.
    /// </summary>
    public delegate void _IBrateRixEvents_ListingFileEventHandler(Object sender, _IBrateRixEvents_ListingFileEvent e);

    /// <summary>
    /// Handlers of this type can change the ref-backed fields of the event object, since
    /// ZippingFile copies them back after the raise.
    /// </summary>
    public delegate void _IBrateRixEvents_ZippingFileEventHandler(Object sender, _IBrateRixEvents_ZippingFileEvent e);

    public delegate void _IBrateRixEvents_UnzippingFileEventHandler(Object sender, _IBrateRixEvents_UnzippingFileEvent e);

    public delegate void _IBrateRixEvents_DeletingFileEventHandler(Object sender, _IBrateRixEvents_DeletingFileEvent e);

    public delegate void _IBrateRixEvents_TestingFileEventHandler(Object sender, _IBrateRixEvents_TestingFileEvent e);

    public delegate void _IBrateRixEvents_RepairingFileEventHandler(Object sender, _IBrateRixEvents_RepairingFileEvent e);

    public delegate void _IBrateRixEvents_SkippingFileEventHandler(Object sender, _IBrateRixEvents_SkippingFileEvent e);

    public delegate void _IBrateRixEvents_ReplacingFileEventHandler(Object sender, _IBrateRixEvents_ReplacingFileEvent e);

    public delegate void _IBrateRixEvents_FileProgressEventHandler(Object sender, _IBrateRixEvents_FileProgressEvent e);

    public delegate void _IBrateRixEvents_IncorrectPasswordEventHandler(Object sender, _IBrateRixEvents_IncorrectPasswordEvent e);

    public delegate void _IBrateRixEvents_WarningEventHandler(Object sender, _IBrateRixEvents_WarningEvent e);

    public delegate void _IBrateRixEvents_RetrievingMemoryFileEventHandler(Object sender, _IBrateRixEvents_RetrievingMemoryFileEvent e);

    /// <summary>
    /// Pairs with RetrievingBuffer, whose vaData and bEndOfData fields are read back after the
    /// raise.
    /// </summary>
    public delegate void _IBrateRixEvents_RetrievingBufferEventHandler(Object sender, _IBrateRixEvents_RetrievingBufferEvent e);

    /// <summary>
    /// Pairs with ReturningBuffer, where only vaData is read back.
    /// </summary>
    public delegate void _IBrateRixEvents_ReturningBufferEventHandler(Object sender, _IBrateRixEvents_ReturningBufferEvent e);

    public delegate void _IBrateRixEvents_ReadingContentsTableEventHandler(Object sender, _IBrateRixEvents_ReadingContentsTableEvent e);

    public delegate void _IBrateRixEvents_WritingContentsTableEventHandler(Object sender, _IBrateRixEvents_WritingContentsTableEvent e);

    public delegate void _IBrateRixEvents_ProvideDiskEventHandler(Object sender, _IBrateRixEvents_ProvideDiskEvent e);

    /// <summary>
    /// OperationCompleted copies no field back from its event object, so handlers of this type can
    /// only observe.
    /// </summary>
    public delegate void _IBrateRixEvents_OperationCompletedEventHandler(Object sender, _IBrateRixEvents_OperationCompletedEvent e);
}

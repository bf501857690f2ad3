/*
 * Implements the _IBrateRixEvents interface by forwarding each event call to a delegate kept in a
 * public field of the same event name. Each method tests its own field for null. If it is set, the
 * method calls it with the arguments unchanged and in the same order, and passes ref arguments
 * through so that whatever a handler writes reaches the caller. If the field is null, the call
 * does nothing, and ref values return exactly as they came in. The fields are the only state, and
 * they are assigned from outside, so a handler only takes part in events that arrive after it is
 * stored.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM clients
    /// reach this object only through the interfaces it implements. FHidden marks the type as
    /// hidden in type library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IBrateRixEvents_SinkHelper : _IBrateRixEvents
    {
        /// <summary>
        /// The delegate fields are public so that code outside the class can attach handlers, one
        /// field per interface method. A field may hold a combined multicast delegate, in which
        /// case every handler in it runs in order on each event.
        /// </summary>
        public _IBrateRixEvents_ListingFileEventHandler m_ListingFileDelegate;
        /// <summary>
        /// When combined handlers share ref parameters, each one sees the values left by the one
        /// before. For example, if the first handler sets bSkipFile to true and the second sets it
        /// to false, ZippingFile returns false.
        /// </summary>
        public _IBrateRixEvents_ZippingFileEventHandler m_ZippingFileDelegate;
        public _IBrateRixEvents_UnzippingFileEventHandler m_UnzippingFileDelegate;
        public _IBrateRixEvents_DeletingFileEventHandler m_DeletingFileDelegate;
        public _IBrateRixEvents_TestingFileEventHandler m_TestingFileDelegate;
        public _IBrateRixEvents_RepairingFileEventHandler m_RepairingFileDelegate;
        public _IBrateRixEvents_SkippingFileEventHandler m_SkippingFileDelegate;
        public _IBrateRixEvents_ReplacingFileEventHandler m_ReplacingFileDelegate;
        public _IBrateRixEvents_FileProgressEventHandler m_FileProgressDelegate;
        public _IBrateRixEvents_IncorrectPasswordEventHandler m_IncorrectPasswordDelegate;
        public _IBrateRixEvents_WarningEventHandler m_WarningDelegate;
        public _IBrateRixEvents_RetrievingMemoryFileEventHandler m_RetrievingMemoryFileDelegate;
        public _IBrateRixEvents_RetrievingBufferEventHandler m_RetrievingBufferDelegate;
        public _IBrateRixEvents_ReturningBufferEventHandler m_ReturningBufferDelegate;
        public _IBrateRixEvents_ReadingContentsTableEventHandler m_ReadingContentsTableDelegate;
        public _IBrateRixEvents_WritingContentsTableEventHandler m_WritingContentsTableDelegate;
        public _IBrateRixEvents_ProvideDiskEventHandler m_ProvideDiskDelegate;
        public _IBrateRixEvents_OperationCompletedEventHandler m_OperationCompletedDelegate;
        /// <summary>
        /// The constructor sets m_dwCookie to 0, and nothing else in this class reads or writes it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Because the constructor is internal, only code in the same assembly can create a sink.
        /// It starts with every delegate field null, so until handlers are assigned each event call
        /// has no effect.
        /// </summary>
        internal _IBrateRixEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ListingFileDelegate = null;
            this.m_ZippingFileDelegate = null;
            this.m_UnzippingFileDelegate = null;
            this.m_DeletingFileDelegate = null;
            this.m_TestingFileDelegate = null;
            this.m_RepairingFileDelegate = null;
            this.m_SkippingFileDelegate = null;
            this.m_ReplacingFileDelegate = null;
            this.m_FileProgressDelegate = null;
            this.m_IncorrectPasswordDelegate = null;
            this.m_WarningDelegate = null;
            this.m_RetrievingMemoryFileDelegate = null;
            this.m_RetrievingBufferDelegate = null;
            this.m_ReturningBufferDelegate = null;
            this.m_ReadingContentsTableDelegate = null;
            this.m_WritingContentsTableDelegate = null;
            this.m_ProvideDiskDelegate = null;
            this.m_OperationCompletedDelegate = null;
        }

        /// <summary>
        /// Every parameter is passed by value, so a listing handler can only observe the entry and
        /// cannot change anything in the component.
        /// </summary>
        public void ListingFile(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber)
        {
            // Guarding on null lets events for which no handler has been registered return quietly
            // instead of throwing a NullReferenceException.
            if (this.m_ListingFileDelegate != null)
            {
                this.m_ListingFileDelegate(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber);
                return;
            }
        }

        /// <summary>
        /// The ref parameters let a handler rewrite the destination, name, method, dates,
        /// attributes, encryption and password before the file is zipped. If no handler is set,
        /// bSkipFile and every other ref value go back to the component exactly as they arrived.
        /// </summary>
        public void ZippingFile(ref string sFileName, bzDataMedium bdmSourceMedium, string sSourceFileName, ref string sComment, ref bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, ref DateTime dtLastModified, ref DateTime dtLastAccessed, ref DateTime dtCreated, ref bzFileAttributes bfaAttributes, ref bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber, ref bool bSkipFile)
        {
            if (this.m_ZippingFileDelegate != null)
            {
                // The ref arguments give the handler the caller's own storage, which is how its
                // edits to the name, dates, password and other values take effect.
                this.m_ZippingFileDelegate(ref sFileName, bdmSourceMedium, sSourceFileName, ref sComment, ref bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, ref dtLastModified, ref dtLastAccessed, ref dtCreated, ref bfaAttributes, ref bemEncryptionMethod, ref sPassword, lDiskNumber, ref bSkipFile);
                return;
            }
        }

        /// <summary>
        /// A handler may redirect the output medium or file name and supply a password. Setting
        /// bSkipFile is the handler's way to decline the file; the value it is left with is passed
        /// back to the component.
        /// </summary>
        public void UnzippingFile(string sFileName, ref bzDataMedium bdmDestinationMedium, ref string sDestinationFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, ref DateTime dtLastModified, ref DateTime dtLastAccessed, ref DateTime dtCreated, ref bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber, ref bool bSkipFile)
        {
            // Passing the destination medium and file name by ref is what makes redirection
            // possible. The sizes, CRC and compression details are by value and can only be read.
            if (this.m_UnzippingFileDelegate != null)
            {
                this.m_UnzippingFileDelegate(sFileName, ref bdmDestinationMedium, ref sDestinationFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, ref dtLastModified, ref dtLastAccessed, ref dtCreated, ref bfaAttributes, bemEncryptionMethod, ref sPassword, lDiskNumber, ref bSkipFile);
                return;
            }
        }

        /// <summary>
        /// bSkipFile is the only ref parameter, so a deletion handler can influence the operation
        /// only by setting that flag. Every other argument is information only.
        /// </summary>
        public void DeletingFile(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, ref bool bSkipFile)
        {
            if (this.m_DeletingFileDelegate != null)
            {
                this.m_DeletingFileDelegate(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, ref bSkipFile);
                return;
            }
        }

        /// <summary>
        /// Here sPassword is the only value a handler can change. Unlike DeletingFile, this event
        /// has no skip flag, so a testing handler cannot decline the file through it.
        /// </summary>
        public void TestingFile(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, ref string sPassword, int lDiskNumber)
        {
            if (this.m_TestingFileDelegate != null)
            {
                this.m_TestingFileDelegate(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, ref sPassword, lDiskNumber);
                return;
            }
        }

        /// <summary>
        /// Every argument is by value and the method returns void, so repairing is reported to the
        /// handler with no way for it to change the outcome.
        /// </summary>
        public void RepairingFile(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber)
        {
            if (this.m_RepairingFileDelegate != null)
            {
                this.m_RepairingFileDelegate(sFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber);
                return;
            }
        }

        /// <summary>
        /// The skip is reported after the component has decided it, with bsrSkippingReason giving
        /// the cause. No parameter is ref, so a handler cannot reverse the skip.
        /// </summary>
        public void SkippingFile(string sFileName, bzDataMedium bdmExternalMedium, string sExternalFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber, bzSkippingReason bsrSkippingReason)
        {
            if (this.m_SkippingFileDelegate != null)
            {
                this.m_SkippingFileDelegate(sFileName, bdmExternalMedium, sExternalFileName, sComment, bcmCompressionMethod, lUncompressedSizeHigh, lUncompressedSizeLow, lCompressedSizeHigh, lCompressedSizeLow, nCompressionFactor, lCRC32, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, lDiskNumber, bsrSkippingReason);
                return;
            }
        }

        /// <summary>
        /// The plain and the Orig-prefixed groups describe two versions of the same file. The
        /// handler decides through bReplaceFile whether the replacement goes ahead.
        /// </summary>
        public void ReplacingFile(string sFileName, string sComment, int lSizeHigh, int lSizeLow, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, int lOrigSizeHigh, int lOrigSizeLow, DateTime dtOrigLastModified, DateTime dtOrigLastAccessed, DateTime dtOrigCreated, bzFileAttributes bfaOrigAttributes, ref bool bReplaceFile)
        {
            // Because bReplaceFile is passed by ref, the replacement decision is whatever value
            // the last handler to run leaves in it. Without a handler, the component's incoming
            // value stands.
            if (this.m_ReplacingFileDelegate != null)
            {
                this.m_ReplacingFileDelegate(sFileName, sComment, lSizeHigh, lSizeLow, dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, lOrigSizeHigh, lOrigSizeLow, dtOrigLastModified, dtOrigLastAccessed, dtOrigCreated, bfaOrigAttributes, ref bReplaceFile);
                return;
            }
        }

        /// <summary>
        /// Sizes arrive split into High and Low integers rather than as one number. They are
        /// forwarded as they are, with no recombining here.
        /// </summary>
        public void FileProgress(string sFileName, int lFileUncompressedSizeHigh, int lFileUncompressedSizeLow, int lFileCompressedSizeHigh, int lFileCompressedSizeLow, int lFileProcessedBytesHigh, int lFileProcessedBytesLow, short nFilePercentage, int lOperationProcessedBytesHigh, int lOperationProcessedBytesLow, int lOperationSkippedBytesHigh, int lOperationSkippedBytesLow, int lOperationTotalBytesHigh, int lOperationTotalBytesLow, short nOperationPercentage, int lNewProcessedBytes)
        {
            // Every value is by value, including both percentages as short and lNewProcessedBytes
            // as one int, so progress handlers are observers only.
            if (this.m_FileProgressDelegate != null)
            {
                this.m_FileProgressDelegate(sFileName, lFileUncompressedSizeHigh, lFileUncompressedSizeLow, lFileCompressedSizeHigh, lFileCompressedSizeLow, lFileProcessedBytesHigh, lFileProcessedBytesLow, nFilePercentage, lOperationProcessedBytesHigh, lOperationProcessedBytesLow, lOperationSkippedBytesHigh, lOperationSkippedBytesLow, lOperationTotalBytesHigh, lOperationTotalBytesLow, nOperationPercentage, lNewProcessedBytes);
                return;
            }
        }

        /// <summary>
        /// The handler can put a new password in sPassword and use bCancel to give up. With no
        /// handler, both values return unchanged.
        /// </summary>
        public void IncorrectPassword(string sFileName, ref string sPassword, ref bool bCancel)
        {
            // Neither sPassword nor bCancel is touched in this class, so any retry or cancellation
            // comes entirely from the handler's assignments.
            if (this.m_IncorrectPasswordDelegate != null)
            {
                this.m_IncorrectPasswordDelegate(sFileName, ref sPassword, ref bCancel);
                return;
            }
        }

        /// <summary>
        /// A warning arrives as a file name and a bzWarning code. The method forwards both and
        /// returns nothing, so a handler cannot answer it.
        /// </summary>
        public void Warning(string sFileName, bzWarning bwrWarningCode)
        {
            if (this.m_WarningDelegate != null)
            {
                this.m_WarningDelegate(sFileName, bwrWarningCode);
                return;
            }
        }

        /// <summary>
        /// Every parameter is ref, so a handler supplies an in-memory file by filling in the name,
        /// split size, dates and attributes and setting bFileProvided. With no handler, all eight
        /// come back unchanged.
        /// </summary>
        public void RetrievingMemoryFile(ref string sFileName, ref int lUncompressedSizeHigh, ref int lUncompressedSizeLow, ref DateTime dtLastModified, ref DateTime dtLastAccessed, ref DateTime dtCreated, ref bzFileAttributes bfaAttributes, ref bool bFileProvided)
        {
            // The same null test as in the other methods applies, so with no handler the component
            // receives its own bFileProvided value back.
            if (this.m_RetrievingMemoryFileDelegate != null)
            {
                this.m_RetrievingMemoryFileDelegate(ref sFileName, ref lUncompressedSizeHigh, ref lUncompressedSizeLow, ref dtLastModified, ref dtLastAccessed, ref dtCreated, ref bfaAttributes, ref bFileProvided);
                return;
            }
        }

        /// <summary>
        /// vaData is an object passed by ref, so the handler hands over the buffer by assigning
        /// it. Its type is not checked here.
        /// </summary>
        public void RetrievingBuffer(string sFileName, int lFilePart, ref object vaData, ref bool bEndOfData)
        {
            if (this.m_RetrievingBufferDelegate != null)
            {
                // bEndOfData is also ref, which lets the handler signal that the buffer it assigns
                // is the final part.
                this.m_RetrievingBufferDelegate(sFileName, lFilePart, ref vaData, ref bEndOfData);
                return;
            }
        }

        /// <summary>
        /// vaData holds one part of the data, numbered by lFilePart, and bEndOfData marks the last
        /// part. Both are forwarded untouched.
        /// </summary>
        public void ReturningBuffer(string sFileName, int lFilePart, ref object vaData, bool bEndOfData)
        {
            if (this.m_ReturningBufferDelegate != null)
            {
                // Unlike RetrievingBuffer, bEndOfData is passed by value here, so a handler can
                // read it but cannot change it. vaData remains ref and is forwarded as given.
                this.m_ReturningBufferDelegate(sFileName, lFilePart, ref vaData, bEndOfData);
                return;
            }
        }

        /// <summary>
        /// Progress while the contents table is read: counts of files read and total, plus a
        /// percentage as short, all passed by value.
        /// </summary>
        public void ReadingContentsTable(int lFilesRead, int lFilesTotal, short nFilesPercentage)
        {
            if (this.m_ReadingContentsTableDelegate != null)
            {
                this.m_ReadingContentsTableDelegate(lFilesRead, lFilesTotal, nFilesPercentage);
                return;
            }
        }

        /// <summary>
        /// The write-side counterpart of ReadingContentsTable, with the same three by-value
        /// arguments describing files written so far.
        /// </summary>
        public void WritingContentsTable(int lFilesWritten, int lFilesTotal, short nFilesPercentage)
        {
            if (this.m_WritingContentsTableDelegate != null)
            {
                this.m_WritingContentsTableDelegate(lFilesWritten, lFilesTotal, nFilesPercentage);
                return;
            }
        }

        /// <summary>
        /// The handler can supply the path of the requested disk through sFilePath. With no handler,
        /// sFilePath and bDiskProvided stay as the component passed them.
        /// </summary>
        public void ProvideDisk(int lDiskNumber, string sFileName, ref string sFilePath, ref bool bDiskProvided)
        {
            if (this.m_ProvideDiskDelegate != null)
            {
                // lDiskNumber and sFileName tell the handler which disk is wanted. Only sFilePath
                // and bDiskProvided carry its answer back.
                this.m_ProvideDiskDelegate(lDiskNumber, sFileName, ref sFilePath, ref bDiskProvided);
                return;
            }
        }

        /// <summary>
        /// The final summary of an operation: file counts as single ints, byte totals split into
        /// High and Low pairs, a compression factor and a bzError result. All are by value, so the
        /// handler only receives the report.
        /// </summary>
        public void OperationCompleted(int lTotalFiles, int lProcessedFiles, int lSkippedFiles, int lTotalBytesHigh, int lTotalBytesLow, int lProcessedBytesHigh, int lProcessedBytesLow, int lSkippedBytesHigh, int lSkippedBytesLow, int lOutputBytesHigh, int lOutputBytesLow, short nCompressionFactor, bzError beResult)
        {
            // With no completion handler attached, the end of an operation produces no
            // notification on the managed side.
            if (this.m_OperationCompletedDelegate != null)
            {
                this.m_OperationCompletedDelegate(lTotalFiles, lProcessedFiles, lSkippedFiles, lTotalBytesHigh, lTotalBytesLow, lProcessedBytesHigh, lProcessedBytesLow, lSkippedBytesHigh, lSkippedBytesLow, lOutputBytesHigh, lOutputBytesLow, nCompressionFactor, beResult);
                return;
            }
        }
    }
}

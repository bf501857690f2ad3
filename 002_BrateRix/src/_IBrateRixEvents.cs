/*
 * Declares the IDispatch event interface through which a COM archiving component reports progress
 * and asks questions while it lists, zips, unzips, tests, deletes, repairs and spans disks. Each
 * member is bound by its DispId, so the component reaches a sink by number and not by declaration
 * order. Parameters marked only [In] are notifications. [In, Out] ref parameters let the handler
 * change a name, date, password or flag before control returns. Sizes and byte counts arrive as
 * High/Low Int32 pairs, and dates are marshalled as DateTime.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface identity a sink must answer to, and each call carries a DispId.
    /// Changing either value stops events from reaching a handler. Reordering the declarations does
    /// not, because calls arrive through IDispatch Invoke rather than by vtable slot.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C7DF098F-3137-45B1-A8E7-CDD9A2C1F19A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IBrateRixEvents
    {
        /// <summary>
        /// Every parameter is [In], so nothing a handler changes is passed back. If a High/Low pair
        /// holds the halves of a 64-bit size, rebuild it as ((long)high &lt;&lt; 32) | (uint)low.
        /// For example, high 1 and low -1 give 8589934591, while adding the ints would sign-extend
        /// the low half.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        void ListingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In] int lDiskNumber);
        /// <summary>
        /// The ref parameters are written back when the handler returns. A handler can rename the
        /// entry, change its comment, compression, dates, attributes or encryption, set sPassword,
        /// or set bSkipFile. sSourceFileName, the medium and the sizes are input only.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        void ZippingFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sFileName, [In] bzDataMedium bdmSourceMedium, [In, MarshalAs(UnmanagedType.BStr)] string sSourceFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sComment, [In, Out] ref bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In, Out] ref DateTime dtLastModified, [In, Out] ref DateTime dtLastAccessed, [In, Out] ref DateTime dtCreated, [In, Out] ref bzFileAttributes bfaAttributes, [In, Out] ref bzEncryptionMethod bemEncryptionMethod, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber, [In, Out] ref bool bSkipFile);
        /// <summary>
        /// Carries the same fields as ListingFile and all of them are [In], so this call only
        /// reports the entry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void RepairingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In] int lDiskNumber);
        /// <summary>
        /// Input only, like ListingFile, plus the external medium and file name and a
        /// bsrSkippingReason that says why the entry is passed over.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        void SkippingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] bzDataMedium bdmExternalMedium, [In, MarshalAs(UnmanagedType.BStr)] string sExternalFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In] int lDiskNumber, [In] bzSkippingReason bsrSkippingReason);
        /// <summary>
        /// Carries two sets of size, dates and attributes: one set and the matching Orig set.
        /// bReplaceFile is the only value that goes back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        void ReplacingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] int lSizeHigh, [In] int lSizeLow, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] int lOrigSizeHigh, [In] int lOrigSizeLow, [In] DateTime dtOrigLastModified, [In] DateTime dtOrigLastAccessed, [In] DateTime dtOrigCreated, [In] bzFileAttributes bfaOrigAttributes, [In, Out] ref bool bReplaceFile);
        /// <summary>
        /// vaData is marshalled as a VARIANT in both directions. The handler fills it for part
        /// lFilePart and sets bEndOfData when no more data follows.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        void RetrievingBuffer([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFilePart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vaData, [In, Out] ref bool bEndOfData);
        /// <summary>
        /// vaData is passed by reference but marked [In] only, so the handler reads it. Here
        /// bEndOfData is an input, unlike in RetrievingBuffer, where the handler sets it.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall)]
        void ReturningBuffer([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFilePart, [In, MarshalAs(UnmanagedType.Struct)] ref object vaData, [In] bool bEndOfData);
        /// <summary>
        /// The handler may redirect output by changing bdmDestinationMedium and
        /// sDestinationFileName. It may also adjust the dates and attributes, supply sPassword or
        /// set bSkipFile. The sizes, CRC and compression details are input only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        void UnzippingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out] ref bzDataMedium bdmDestinationMedium, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sDestinationFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In, Out] ref DateTime dtLastModified, [In, Out] ref DateTime dtLastAccessed, [In, Out] ref DateTime dtCreated, [In, Out] ref bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber, [In, Out] ref bool bSkipFile);
        /// <summary>
        /// sPassword is the only writable parameter, so a handler can supply a password for the
        /// entry under test.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void TestingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In] int lDiskNumber);
        /// <summary>
        /// bSkipFile is the only writable parameter. Unlike the listing-style calls, this one has
        /// no disk number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void DeletingFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sComment, [In] bzCompressionMethod bcmCompressionMethod, [In] int lUncompressedSizeHigh, [In] int lUncompressedSizeLow, [In] int lCompressedSizeHigh, [In] int lCompressedSizeLow, [In] short nCompressionFactor, [In] int lCRC32, [In] DateTime dtLastModified, [In] DateTime dtLastAccessed, [In] DateTime dtCreated, [In] bzFileAttributes bfaAttributes, [In] bzEncryptionMethod bemEncryptionMethod, [In, Out] ref bool bSkipFile);
        /// <summary>
        /// Reports both a per-file position and operation-wide processed, skipped and total counts
        /// as High/Low pairs, with the percentages as short. lNewProcessedBytes is a single Int32.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        void FileProgress([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] int lFileUncompressedSizeHigh, [In] int lFileUncompressedSizeLow, [In] int lFileCompressedSizeHigh, [In] int lFileCompressedSizeLow, [In] int lFileProcessedBytesHigh, [In] int lFileProcessedBytesLow, [In] short nFilePercentage, [In] int lOperationProcessedBytesHigh, [In] int lOperationProcessedBytesLow, [In] int lOperationSkippedBytesHigh, [In] int lOperationSkippedBytesLow, [In] int lOperationTotalBytesHigh, [In] int lOperationTotalBytesLow, [In] short nOperationPercentage, [In] int lNewProcessedBytes);
        /// <summary>
        /// Passes the files read and the total as ints, with the percentage as a short.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.InternalCall)]
        void ReadingContentsTable([In] int lFilesRead, [In] int lFilesTotal, [In] short nFilesPercentage);
        /// <summary>
        /// Mirrors ReadingContentsTable, with the count of files written.
        /// </summary>
        [DispId(16), MethodImpl(MethodImplOptions.InternalCall)]
        void WritingContentsTable([In] int lFilesWritten, [In] int lFilesTotal, [In] short nFilesPercentage);
        /// <summary>
        /// The handler may put a new password in sPassword or set bCancel. Both values are written
        /// back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        void IncorrectPassword([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPassword, [In, Out] ref bool bCancel);
        /// <summary>
        /// The handler sets sFilePath and bDiskProvided to answer the request for lDiskNumber.
        /// </summary>
        [DispId(17), MethodImpl(MethodImplOptions.InternalCall)]
        void ProvideDisk([In] int lDiskNumber, [In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sFilePath, [In, Out] ref bool bDiskProvided);
        /// <summary>
        /// Passes final file counts, byte totals as High/Low pairs, the compression factor, and a
        /// bzError result.
        /// </summary>
        [DispId(18), MethodImpl(MethodImplOptions.InternalCall)]
        void OperationCompleted([In] int lTotalFiles, [In] int lProcessedFiles, [In] int lSkippedFiles, [In] int lTotalBytesHigh, [In] int lTotalBytesLow, [In] int lProcessedBytesHigh, [In] int lProcessedBytesLow, [In] int lSkippedBytesHigh, [In] int lSkippedBytesLow, [In] int lOutputBytesHigh, [In] int lOutputBytesLow, [In] short nCompressionFactor, [In] bzError beResult);
        /// <summary>
        /// Passes only the file name and a bzWarning code, so nothing goes back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
        void Warning([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In] bzWarning bwrWarningCode);
        /// <summary>
        /// Every parameter is [In, Out]. The handler supplies the name, size, dates and attributes
        /// of an in-memory file and sets bFileProvided.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        void RetrievingMemoryFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sFileName, [In, Out] ref int lUncompressedSizeHigh, [In, Out] ref int lUncompressedSizeLow, [In, Out] ref DateTime dtLastModified, [In, Out] ref DateTime dtLastAccessed, [In, Out] ref DateTime dtCreated, [In, Out] ref bzFileAttributes bfaAttributes, [In, Out] ref bool bFileProvided);
    }
}

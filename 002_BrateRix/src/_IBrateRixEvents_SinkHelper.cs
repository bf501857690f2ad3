namespace BrateRix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM event sink: the component calls these methods, and each one forwards its arguments
    /// unchanged to the matching delegate field. A method whose delegate is null does nothing, so
    /// unsubscribed events are simply ignored.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IBrateRixEvents_SinkHelper : _IBrateRixEvents
    {
        /// <summary>
        /// Each delegate field is public and holds at most one combined delegate. Assigning a new
        /// value replaces every handler previously stored in that field.
        /// </summary>
        public _IBrateRixEvents_ListingFileEventHandler m_ListingFileDelegate;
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
        /// Connection cookie for this sink. It stays 0 until it is set from outside this class, and
        /// it is the value needed to identify this sink's connection later.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal constructor, so only code in this assembly can create a sink. Every delegate
        /// starts null and the cookie starts at 0.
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

        public void ListingFile(string pszFilter, string FileName, bzCompressionMethod CModethod, int DSize, int CompRatio, int PackedSize, int CheckSum, short GenVersion, int CRC32, DateTime DT, DateTime Dt, DateTime dt, bzFileAttributes FileAttrib, bzEncryptionMethod CryptMethod, int FilePos)
        {
            if (this.m_ListingFileDelegate != null)
            {
                this.m_ListingFileDelegate(pszFilter, FileName, CModethod, DSize, CompRatio, PackedSize, CheckSum, GenVersion, CRC32, DT, Dt, dt, FileAttrib, CryptMethod, FilePos);
                return;
            }
        }

        /// <summary>
        /// The ref parameters let a handler rewrite the destination, name, method, dates,
        /// attributes, encryption and password before the file is zipped. If no handler is set,
        /// pContinue and every other ref value go back to the component exactly as they arrived.
        /// </summary>
        public void ZippingFile(ref string pszDistFile, bzDataMedium iDataMedium, string szAddFileSpec, ref string pszFileName, ref bzCompressionMethod pCModethod, int DSize, int FSize, ref DateTime DateAccessed, ref DateTime DateCreated, ref DateTime DateModified, ref bzFileAttributes FileAttributes, ref bzEncryptionMethod pCryptMethod, ref string pszPassword, int hContext, ref bool pContinue)
        {
            if (this.m_ZippingFileDelegate != null)
            {
                // The handler receives the caller's ref slots directly, so any value it assigns is
                // what the component reads after this call returns.
                this.m_ZippingFileDelegate(ref pszDistFile, iDataMedium, szAddFileSpec, ref pszFileName, ref pCModethod, DSize, FSize, ref DateAccessed, ref DateCreated, ref DateModified, ref FileAttributes, ref pCryptMethod, ref pszPassword, hContext, ref pContinue);
                return;
            }
        }

        /// <summary>
        /// A handler may redirect the output medium or file name and supply a password. Clearing
        /// pContinue is the handler's way to decline the file; the value it is left with is passed
        /// back to the component.
        /// </summary>
        public void UnzippingFile(string szFilename, ref bzDataMedium pDataMedium, ref string pFileName, string szDistPath, bzCompressionMethod eCMethod, int DSize, int FSize, int PackedSize, int CheckSum, short GenVersion, int CRC32, ref DateTime DateAccessed, ref DateTime DateCreated, ref DateTime DateModified, ref bzFileAttributes pdwAttrib, bzEncryptionMethod eCMode, ref string pszPassword, int hContext, ref bool pContinue)
        {
            if (this.m_UnzippingFileDelegate != null)
            {
                this.m_UnzippingFileDelegate(szFilename, ref pDataMedium, ref pFileName, szDistPath, eCMethod, DSize, FSize, PackedSize, CheckSum, GenVersion, CRC32, ref DateAccessed, ref DateCreated, ref DateModified, ref pdwAttrib, eCMode, ref pszPassword, hContext, ref pContinue);
                return;
            }
        }

        public void DeletingFile(string szFilename, string FileName, bzCompressionMethod CModethod, int Dsize, int PSize, int CompRatio, int CheckSum, short GenVersion, int checksum, DateTime t1, DateTime t2, DateTime t3, bzFileAttributes FileAttrib, bzEncryptionMethod CryptMethod, ref bool pContinue)
        {
            if (this.m_DeletingFileDelegate != null)
            {
                this.m_DeletingFileDelegate(szFilename, FileName, CModethod, Dsize, PSize, CompRatio, CheckSum, GenVersion, checksum, t1, t2, t3, FileAttrib, CryptMethod, ref pContinue);
                return;
            }
        }

        public void TestingFile(string szFilename, string FileName, bzCompressionMethod CModethod, int DSize, int PackedSize, int CompRatio, int CheckSum, short GenVersion, int CRC32, DateTime DT, DateTime Dt, DateTime dt, bzFileAttributes FileAttrib, bzEncryptionMethod CryptMethod, ref string pszPassword, int hContext)
        {
            if (this.m_TestingFileDelegate != null)
            {
                this.m_TestingFileDelegate(szFilename, FileName, CModethod, DSize, PackedSize, CompRatio, CheckSum, GenVersion, CRC32, DT, Dt, dt, FileAttrib, CryptMethod, ref pszPassword, hContext);
                return;
            }
        }

        public void RepairingFile(string szFilename, string FileName, bzCompressionMethod CModethod, int DSize, int PackedSize, int CompRatio, int CheckSum, short GenVersion, int CRC32, DateTime DT, DateTime Dt, DateTime dt, bzFileAttributes FileAttrib, bzEncryptionMethod CryptMethod, int hContext)
        {
            if (this.m_RepairingFileDelegate != null)
            {
                this.m_RepairingFileDelegate(szFilename, FileName, CModethod, DSize, PackedSize, CompRatio, CheckSum, GenVersion, CRC32, DT, Dt, dt, FileAttrib, CryptMethod, hContext);
                return;
            }
        }

        public void SkippingFile(string szFilename, bzDataMedium iDataMedium, string szMissingFile, string szBadFile, bzCompressionMethod eCMethod, int DSize, int PackedSize, int CheckSum, int CompRatio, short GenVersion, int CRC32, DateTime DateAccessed, DateTime DateCreated, DateTime DateModified, bzFileAttributes FileAttributes, bzEncryptionMethod eCMode, int hContext, bzSkippingReason reason)
        {
            if (this.m_SkippingFileDelegate != null)
            {
                this.m_SkippingFileDelegate(szFilename, iDataMedium, szMissingFile, szBadFile, eCMethod, DSize, PackedSize, CheckSum, CompRatio, GenVersion, CRC32, DateAccessed, DateCreated, DateModified, FileAttributes, eCMode, hContext, reason);
                return;
            }
        }

        /// <summary>
        /// The D-prefixed and P-prefixed groups describe two versions of the same file. The handler
        /// decides through pContinue whether the replacement goes ahead.
        /// </summary>
        public void ReplacingFile(string szFilename, string FileName, int DSize, int DCheckSum, DateTime DT1, DateTime DT2, DateTime DT3, bzFileAttributes FileAttrib, int PSize, int PCheckSum, DateTime PT1, DateTime PT2, DateTime PT3, bzFileAttributes PFileAttrib, ref bool pContinue)
        {
            if (this.m_ReplacingFileDelegate != null)
            {
                this.m_ReplacingFileDelegate(szFilename, FileName, DSize, DCheckSum, DT1, DT2, DT3, FileAttrib, PSize, PCheckSum, PT1, PT2, PT3, PFileAttrib, ref pContinue);
                return;
            }
        }

        /// <summary>
        /// Sizes arrive split into separate _B, _KB and _E integers rather than as one number. They
        /// are forwarded as they are, with no recombining here.
        /// </summary>
        public void FileProgress(string szFilename, int Apparent_B, int Apparent_KB, int Apparent_E, int Physical_B, int Physical_KB, int Physical_E, short PercentCompleted, int Physical_TB, int Physical_TKB, int Physical_TE, int Apparent_TB, int Apparent_TKB, int Apparent_TE, short TotalPercentCompleted, int hContext)
        {
            if (this.m_FileProgressDelegate != null)
            {
                this.m_FileProgressDelegate(szFilename, Apparent_B, Apparent_KB, Apparent_E, Physical_B, Physical_KB, Physical_E, PercentCompleted, Physical_TB, Physical_TKB, Physical_TE, Apparent_TB, Apparent_TKB, Apparent_TE, TotalPercentCompleted, hContext);
                return;
            }
        }

        /// <summary>
        /// The handler can put a new password in pszPassword and use pContinue to signal whether to
        /// retry. With no handler, both values return unchanged.
        /// </summary>
        public void IncorrectPassword(string szFilename, ref string pszPassword, ref bool pContinue)
        {
            if (this.m_IncorrectPasswordDelegate != null)
            {
                this.m_IncorrectPasswordDelegate(szFilename, ref pszPassword, ref pContinue);
                return;
            }
        }

        public void Warning(string szFileName, bzWarning warning)
        {
            if (this.m_WarningDelegate != null)
            {
                this.m_WarningDelegate(szFileName, warning);
                return;
            }
        }

        /// <summary>
        /// The handler describes a memory-backed file by filling in its name, sizes, dates and
        /// attributes. Because these are all ref parameters, whatever the handler leaves in them is
        /// what the component sees.
        /// </summary>
        public void RetrievingMemoryFile(ref string pszFileName, ref int pDSize, ref int pFSize, ref DateTime DateAccessed, ref DateTime DateCreated, ref DateTime DateModified, ref bzFileAttributes FileAttributes, ref bool pContinue)
        {
            if (this.m_RetrievingMemoryFileDelegate != null)
            {
                this.m_RetrievingMemoryFileDelegate(ref pszFileName, ref pDSize, ref pFSize, ref DateAccessed, ref DateCreated, ref DateModified, ref FileAttributes, ref pContinue);
                return;
            }
        }

        /// <summary>
        /// pBuffer is an object passed by ref, so the handler hands over the buffer by assigning
        /// it. Its type is not checked here.
        /// </summary>
        public void RetrievingBuffer(string pszFileName, int CommittedFileSize, ref object pBuffer, ref bool pContinue)
        {
            if (this.m_RetrievingBufferDelegate != null)
            {
                this.m_RetrievingBufferDelegate(pszFileName, CommittedFileSize, ref pBuffer, ref pContinue);
                return;
            }
        }

        /// <summary>
        /// bTransient is forwarded untouched. Whether the buffer may be kept after the call depends
        /// on the handler and the component, not on this method.
        /// </summary>
        public void ReturningBuffer(string pszFileName, int DSize, ref object pBuffer, bool bTransient)
        {
            if (this.m_ReturningBufferDelegate != null)
            {
                this.m_ReturningBufferDelegate(pszFileName, DSize, ref pBuffer, bTransient);
                return;
            }
        }

        public void ReadingContentsTable(int ContextItem, int dwSize, short lpHandle)
        {
            if (this.m_ReadingContentsTableDelegate != null)
            {
                this.m_ReadingContentsTableDelegate(ContextItem, dwSize, lpHandle);
                return;
            }
        }

        public void WritingContentsTable(int ContextItem, int dwSize, short lpHandle)
        {
            if (this.m_WritingContentsTableDelegate != null)
            {
                this.m_WritingContentsTableDelegate(ContextItem, dwSize, lpHandle);
                return;
            }
        }

        /// <summary>
        /// The handler can supply a name for the requested disk through DiskName. With no handler,
        /// DiskName and pContinue stay as the component passed them.
        /// </summary>
        public void ProvideDisk(int DiskNumber, string VolFilename, ref string DiskName, ref bool pContinue)
        {
            if (this.m_ProvideDiskDelegate != null)
            {
                this.m_ProvideDiskDelegate(DiskNumber, VolFilename, ref DiskName, ref pContinue);
                return;
            }
        }

        /// <summary>
        /// Final summary of the operation, made up of counts and an error code. It is forwarded
        /// once per call, with no checks or changes.
        /// </summary>
        public void OperationCompleted(int lpMax, int lpMin, int Lvl, int Dir, int Del, int Upd, int Add, int NoFilesCopied, int Rstred, int Scrmbl, int Tstd, short Repaired, bzError ErrCde)
        {
            if (this.m_OperationCompletedDelegate != null)
            {
                this.m_OperationCompletedDelegate(lpMax, lpMin, Lvl, Dir, Del, Upd, Add, NoFilesCopied, Rstred, Scrmbl, Tstd, Repaired, ErrCde);
                return;
            }
        }
    }
}

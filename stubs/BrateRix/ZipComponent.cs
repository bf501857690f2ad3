// Stand-in for the BrateRix zip component, a Windows COM/ActiveX control and DLL that can't be had
// here. CreateObject("BrateRix.BrateRix") finds this class by its ProgId. It does the component's
// real zip work on the caller's thread and raises its events; members no job calls throw
// NotSupportedException, and License always refuses.
using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using BrateRix;

namespace BrateRixStub
{
    [ComVisible(true), ProgId("BrateRix.BrateRix"), ClassInterface(ClassInterfaceType.None)]
    public partial class ZipComponent : global::BrateRix.BrateRix, IBrateRix__0104
    {
        public event _IBrateRixEvents_ListingFileEventHandler ListingFile;
        public event _IBrateRixEvents_ZippingFileEventHandler ZippingFile;
        public event _IBrateRixEvents_RepairingFileEventHandler RepairingFile;
        public event _IBrateRixEvents_SkippingFileEventHandler SkippingFile;
        public event _IBrateRixEvents_ReplacingFileEventHandler ReplacingFile;
        public event _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBuffer;
        public event _IBrateRixEvents_ReturningBufferEventHandler ReturningBuffer;
        public event _IBrateRixEvents_UnzippingFileEventHandler UnzippingFile;
        public event _IBrateRixEvents_TestingFileEventHandler TestingFile;
        public event _IBrateRixEvents_DeletingFileEventHandler DeletingFile;
        public event _IBrateRixEvents_FileProgressEventHandler FileProgress;
        public event _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTable;
        public event _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTable;
        public event _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPassword;
        public event _IBrateRixEvents_ProvideDiskEventHandler ProvideDisk;
        public event _IBrateRixEvents_OperationCompletedEventHandler OperationCompleted;
        public event _IBrateRixEvents_WarningEventHandler Warning;
        public event _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFile;

        private readonly MaskList filesToProcess = new MaskList(), filesToExclude = new MaskList();
        private readonly ZipFilters filters = new ZipFilters();
        private readonly string[] sfxMessages = { "", "" };

        public string ZipFileName { get; set; } = "";
        public string SourceFolder { get; set; } = "";
        public string DestinationFolder { get; set; } = "";
        public string OutputFileName { get; set; } = "";
        public string TempFolder { get; set; } = "";
        public string Password { get; set; } = "";
        public short CompressionLevel { get; set; } = 6;
        public bzCompressionMethod CompressionMethod { get; set; } = bzCompressionMethod.bcmDeflate;
        public bzEncryptionMethod EncryptionMethod { get; set; }
        public int EncryptionStrength { get; set; } = 256;
        public bool RecurseSubfolders { get; set; }
        public bool PreservePaths { get; set; } = true;
        public bool Abort { get; set; }
        public bzOperation CurrentOperation { get; private set; }
        public string SfxDefaultDestinationFolder { get; set; } = "";
        public string SfxFileName { get; set; } = "";
        public string SfxRunAfter { get; set; } = "";
        public string SfxReadmeFile { get; set; } = "";
        public bool SfxRequireAdmin { get; set; }
        public int SplitSize { get; set; }
        public int SplitSizeHigh { get; set; }
        public bzTimestamps Timestamps { get; set; }
        public bool StoreSecurityDescriptors { get; set; }
        public bool RestoreSecurityDescriptors { get; set; }
        public bool SfxUpdateStub { get; set; }
        public bzUnicodeMode UnicodeMode { get; set; }
        public bool BackgroundProcessing { get; set; }
        public bzSfxGui SfxGui { get; set; }
        public string SfxDefaultPassword { get; set; } = "";
        public bzSfxExistingFileBehavior SfxExistingFileBehavior { get; set; }
        public bool ZipOpenedFiles { get; set; }

        public BrateRixList FilesToProcess { get { return filesToProcess; } }
        public BrateRixList FilesToExclude { get { return filesToExclude; } }
        public BrateRixFilters Filters { get { return filters; } }

        [IndexerName("SfxMessages")]
        public string this[bzSfxMessage bsmIndex]
        {
            get { return sfxMessages[(int)bsmIndex]; }
            set { sfxMessages[(int)bsmIndex] = value ?? ""; }
        }

        public bool License(string sLicenseKey) { return false; }
        public void AboutBox() { throw new NotSupportedException(); }
        public bzError TestZip(object bCheckCompressedData) { throw new NotSupportedException(); }
        public bzError Move() { throw new NotSupportedException(); }
        public bzError GetZipComment(ref string sComment) { throw new NotSupportedException(); }
        public bzError SetZipComment(string sComment) { throw new NotSupportedException(); }
        public bzError GetZipContents(ref object vaZipItems) { throw new NotSupportedException(); }

        // The counts of the running operation, for its result and OperationCompleted.
        private int total, processed, skipped;
        private long totalBytes, processedBytes, skippedBytes, outputBytes;
        private bool warned;

        /// <summary>
        /// Runs one operation: sets CurrentOperation, clears Abort, ends with OperationCompleted and
        /// gives success, berrFilesSkipped or berrWarnings when the body itself succeeded.
        /// </summary>
        private bzError Run(bzOperation operation, Func<bzError> body)
        {
            CurrentOperation = operation;
            Abort = false;
            total = processed = skipped = 0;
            totalBytes = processedBytes = skippedBytes = outputBytes = 0;
            warned = false;
            bzError result;
            try
            {
                result = body();
                if (result == bzError.berrSuccess && skipped > 0) result = bzError.berrFilesSkipped;
                else if (result == bzError.berrSuccess && warned) result = bzError.berrWarnings;
            }
            finally { CurrentOperation = bzOperation.boIdle; }
            short factor = (short)(totalBytes == 0 || outputBytes >= totalBytes || operation != bzOperation.boZipping ? 0 : Math.Round(100.0 - outputBytes * 100.0 / totalBytes));
            if (OperationCompleted != null)
                OperationCompleted(total, processed, skipped, High(totalBytes), (int)totalBytes, High(processedBytes), (int)processedBytes,
                    High(skippedBytes), (int)skippedBytes, High(outputBytes), (int)outputBytes, factor, result);
            return result;
        }

        private static int High(long value) { return (int)(value >> 32); }

        /// <summary>Opens ZipFileName (or another archive), asking ProvideDisk for missing volumes.</summary>
        private bzError OpenZip(string path, out ZipReader reader)
        {
            return ZipReader.Open(path, AskForDisk, (read, count) =>
            {
                if (ReadingContentsTable != null) ReadingContentsTable(read, count, (short)(read * 100 / count));
            }, out reader);
        }

        private string AskForDisk(int disk, string volume)
        {
            string folder = "";
            bool provided = false;
            if (ProvideDisk != null) ProvideDisk(disk, volume, ref folder, ref provided);
            return provided ? folder : null;
        }

        /// <summary>The masks and filters of FilesToProcess, FilesToExclude and Filters.</summary>
        private bool Selected(string name, DateTime modified, long size, bzFileAttributes attributes)
        {
            return filesToProcess.MatchesAny(name, true) && !filesToExclude.MatchesAny(name, false)
                && filters.Passes(modified, size, attributes);
        }

        private void RaiseWarning(string name, bzWarning warning)
        {
            warned = true;
            if (Warning != null) Warning(name, warning);
        }

        /// <summary>Warns of each FilesToProcess mask that no name matched.</summary>
        private void WarnUnmatched(IEnumerable<string> names)
        {
            foreach (string mask in filesToProcess.Masks)
            {
                bool found = false;
                foreach (string name in names) found = found || MaskList.Matches(mask, name);
                if (!found) RaiseWarning(mask, bzWarning.bwrFileNotMatched);
            }
        }

        /// <summary>Raises ReplacingFile for the file at existingPath; true when the handler says to replace it.</summary>
        private bool MayReplace(string existingPath, string name, string comment, long size, DateTime modified, DateTime accessed,
            DateTime created, bzFileAttributes attributes)
        {
            bool replace = false;
            FileInfo existing = new FileInfo(existingPath);
            if (ReplacingFile != null)
                ReplacingFile(name, comment, High(size), (int)size, modified, accessed, created, attributes,
                    High(existing.Length), (int)existing.Length, existing.LastWriteTime, existing.LastAccessTime, existing.CreationTime,
                    DiskAttributes(existing), ref replace);
            return replace;
        }

        /// <summary>MayReplace for an archive that takes the place of target, as the file written holds it.</summary>
        private bool MayReplace(string target, FileInfo written)
        {
            return MayReplace(target, target, "", written.Length, written.LastWriteTime, written.LastAccessTime, written.CreationTime,
                DiskAttributes(written));
        }

        private void Skip(ZipEntry entry, bzDataMedium medium, string externalName, bzSkippingReason reason)
        {
            skipped++;
            skippedBytes += entry.Size;
            if (SkippingFile != null)
                SkippingFile(entry.Name, medium, externalName, entry.Comment, entry.CompressionMethod, High(entry.Size), (int)entry.Size,
                    High(entry.CompressedSize), (int)entry.CompressedSize, entry.CompressionFactor, (int)entry.Crc, entry.Modified, entry.Modified,
                    entry.Modified, entry.Attributes, entry.EncryptionMethod, entry.Disk, reason);
        }

        private void Progress(string name, long size, long compressedSize)
        {
            processed++;
            processedBytes += size;
            if (FileProgress != null)
                FileProgress(name, High(size), (int)size, High(compressedSize), (int)compressedSize, High(size), (int)size, 100,
                    High(processedBytes), (int)processedBytes, High(skippedBytes), (int)skippedBytes, High(totalBytes), (int)totalBytes,
                    (short)(totalBytes == 0 ? 100 : (processedBytes + skippedBytes) * 100 / totalBytes), (int)size);
        }

        public bzError List()
        {
            return Run(bzOperation.boListing, () =>
            {
                ZipReader reader;
                bzError opened = OpenZip(ZipFileName, out reader);
                if (opened != bzError.berrSuccess) return opened;
                using (reader)
                    foreach (ZipEntry entry in reader.Entries)
                    {
                        if (Abort) return bzError.berrUserAbort;
                        if (!Selected(entry.Name, entry.Modified, entry.Size, entry.Attributes)) continue;
                        total++;
                        processed++;
                        totalBytes += entry.Size;
                        processedBytes += entry.Size;
                        if (ListingFile != null)
                            ListingFile(entry.Name, entry.Comment, entry.CompressionMethod, High(entry.Size), (int)entry.Size,
                                High(entry.CompressedSize), (int)entry.CompressedSize, entry.CompressionFactor, (int)entry.Crc,
                                entry.Modified, entry.Modified, entry.Modified, entry.Attributes, entry.EncryptionMethod, entry.Disk);
                    }
                return bzError.berrSuccess;
            });
        }

        public string GetDescription(bzValueType bvtType, int lValue)
        {
            string text;
            Dictionary<int, string> texts = bvtType == bzValueType.bvtError ? ErrorTexts
                : bvtType == bzValueType.bvtWarning ? WarningTexts
                : bvtType == bzValueType.bvtSkippingReason ? SkippingTexts : null;
            if (texts != null) return texts.TryGetValue(lValue, out text) ? text : "Unknown value (" + lValue + ")";
            return lValue.ToString();
        }

        private static readonly Dictionary<int, string> ErrorTexts = new Dictionary<int, string>
        {
            { 0, "Operation completed successfully." }, { 1, "Operation completed with warnings." },
            { 2, "Operation completed, but some files were skipped." }, { 3, "Operation started." },
            { 100, "The zip file does not exist." }, { 101, "The zip file is empty." },
            { 102, "The zip file's structure is invalid." }, { 103, "Unexpected end of the zip file." },
            { 104, "The zip file cannot be opened." }, { 105, "The zip file cannot be read." },
            { 106, "The zip file cannot be written." }, { 107, "The zip file cannot be replaced." },
            { 150, "The temporary file cannot be opened." }, { 151, "The temporary file cannot be read." },
            { 152, "The temporary file cannot be written." }, { 153, "The temporary file cannot be moved." },
            { 200, "The self-extracting file does not exist." }, { 201, "The self-extracting file cannot be opened." },
            { 202, "The self-extracting file cannot be read." }, { 203, "The self-extracting file cannot be written." },
            { 204, "The self-extracting stub cannot be extracted." }, { 205, "File name conflict." },
            { 300, "Nothing to process." }, { 800, "The operation was aborted." },
            { 802, "A disk of the split archive was not provided." }, { 803, "A split archive cannot be updated." },
            { 804, "Invalid split size." }, { 900, "Insufficient memory." }, { 980, "The control is not licensed." },
            { 981, "Self-extracting archives are not licensed." }, { 982, "Split archives are not licensed." },
            { 999, "Internal error." },
        };

        private static readonly Dictionary<int, string> WarningTexts = new Dictionary<int, string>
        {
            { 300, "No file matched this mask." }, { 301, "The file name is too long." },
            { 305, "The file could not be removed." }, { 317, "The local header does not match the central header." },
            { 400, "Invalid memory data." },
        };

        private static readonly Dictionary<int, string> SkippingTexts = new Dictionary<int, string>
        {
            { 0, "Not skipped." }, { 300, "The file cannot be opened." }, { 301, "The file cannot be read." },
            { 302, "The file cannot be written." }, { 304, "The file is open in another program." },
            { 305, "The file is too large." }, { 310, "Unsupported compression method." },
            { 311, "Incorrect CRC: the file is damaged." }, { 312, "A folder with a size." },
            { 317, "The local header does not match the central header." }, { 318, "The central header is too large." },
            { 319, "Duplicate file name." }, { 320, "Incorrect password." }, { 800, "Cancelled by the user." },
            { 801, "The user chose not to replace the file." }, { 802, "The disk was not provided." },
            { 980, "Memory files are not licensed." }, { 981, "WinZip AES encryption is not licensed." },
            { 982, "Zip64 is not licensed." }, { 983, "Advanced compression is not licensed." },
        };
    }
}

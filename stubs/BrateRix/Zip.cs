// Stand-in for the BrateRix zip component (a Windows COM/ActiveX control and DLL that can't be had
// here): zipping files from disk and from memory into a new or an existing archive.
using System;
using System.Collections.Generic;
using System.IO;
using BrateRix;

namespace BrateRixStub
{
    public partial class ZipComponent
    {
        public bzError Zip()
        {
            return Run(bzOperation.boZipping, () =>
            {
                if (string.IsNullOrEmpty(ZipFileName)) return bzError.berrNoZipFile;
                ZipReader existing = null;
                if (File.Exists(ZipFileName))
                {
                    bzError opened = OpenZip(ZipFileName, out existing);
                    if (opened != bzError.berrSuccess) return opened;
                }
                using (existing)
                {
                    if (existing != null && existing.Data.Starts.Count > 1) return bzError.berrUpdateSplitZip;
                    List<ZipEntry> added = new List<ZipEntry>();
                    List<byte[]> addedData = new List<byte[]>();
                    Dictionary<string, bool> names = new Dictionary<string, bool>(StringComparer.OrdinalIgnoreCase);
                    List<string> files = new List<string>(), relatives = new List<string>(), chosen = new List<string>();
                    if (!string.IsNullOrEmpty(SourceFolder) && Directory.Exists(SourceFolder))
                    {
                        string root = Path.GetFullPath(SourceFolder).TrimEnd(Path.DirectorySeparatorChar);
                        foreach (string file in Directory.GetFiles(root, "*", RecurseSubfolders ? SearchOption.AllDirectories : SearchOption.TopDirectoryOnly))
                        {
                            if (string.Equals(file, Path.GetFullPath(ZipFileName), StringComparison.OrdinalIgnoreCase)) continue;
                            string relative = file.Substring(root.Length + 1).Replace(Path.DirectorySeparatorChar, '/');
                            relatives.Add(relative);
                            FileInfo info = new FileInfo(file);
                            if (!Selected(relative, info.LastWriteTime, info.Length, DiskAttributes(info))) continue;
                            files.Add(file);
                            chosen.Add(relative);
                            total++;
                            totalBytes += info.Length;
                        }
                    }
                    WarnUnmatched(relatives);
                    for (int i = 0; i < files.Count; i++)
                    {
                        if (Abort) return bzError.berrUserAbort;
                        FileInfo info = new FileInfo(files[i]);
                        AddEntry(PreservePaths ? chosen[i] : info.Name, bzDataMedium.bdmDisk, files[i], info.Length, info.LastWriteTime,
                            DiskAttributes(info), names, added, addedData);
                    }
                    while (true)
                    {
                        if (Abort) return bzError.berrUserAbort;
                        string name = "";
                        int sizeHigh = 0, sizeLow = 0;
                        DateTime modified = DateTime.Now, accessed = modified, created = modified;
                        bzFileAttributes attributes = bzFileAttributes.bfaArchive;
                        bool provided = false;
                        if (RetrievingMemoryFile != null)
                            RetrievingMemoryFile(ref name, ref sizeHigh, ref sizeLow, ref modified, ref accessed, ref created, ref attributes, ref provided);
                        if (!provided) break;
                        total++;
                        totalBytes += ZipFilters.Join(sizeHigh, sizeLow);
                        AddEntry(name, bzDataMedium.bdmMemory, name, ZipFilters.Join(sizeHigh, sizeLow), modified, attributes, names, added, addedData);
                    }
                    if (added.Count == 0) return bzError.berrNothingToProcess;
                    return Rewrite(existing, entry => !names.ContainsKey(entry.Name), added, addedData);
                }
            });
        }

        private static bzFileAttributes DiskAttributes(FileInfo info)
        {
            return (bzFileAttributes)((int)info.Attributes & 0x37);
        }

        /// <summary>
        /// Raises ZippingFile for one file (its handler may rename, skip, or change the method and
        /// the encryption), reads its data from disk or through RetrievingBuffer, and packs it.
        /// </summary>
        private void AddEntry(string name, bzDataMedium medium, string source, long size, DateTime modified, bzFileAttributes attributes,
            Dictionary<string, bool> names, List<ZipEntry> added, List<byte[]> addedData)
        {
            string comment = "", password = Password;
            bzCompressionMethod method = CompressionMethod;
            bzEncryptionMethod encryption = EncryptionMethod;
            DateTime accessed = modified, created = modified;
            bool skip = false;
            if (ZippingFile != null)
                ZippingFile(ref name, medium, source, ref comment, ref method, High(size), (int)size, ref modified, ref accessed, ref created,
                    ref attributes, ref encryption, ref password, 0, ref skip);
            if (skip) return;
            ZipEntry entry = new ZipEntry { Name = name, Comment = comment, DosTime = ZipFormat.ToDos(modified), ExternalAttributes = (uint)attributes & 0x37 };
            foreach (char c in name + comment) if (c > 127) entry.Flags = 0x800;
            byte[] data;
            if (names.ContainsKey(name)) { Skip(entry, medium, source, bzSkippingReason.bsrDuplicateFile); return; }
            if (medium == bzDataMedium.bdmDisk)
            {
                try { data = File.ReadAllBytes(source); }
                catch (Exception) { Skip(entry, medium, source, bzSkippingReason.bsrOpenFile); return; }
            }
            else
            {
                // The handler hands the data over in parts, as Byte arrays, until bEndOfData.
                MemoryStream memory = new MemoryStream();
                bool end = false;
                for (int part = 0; !end; part++)
                {
                    object buffer = null;
                    if (RetrievingBuffer != null) RetrievingBuffer(name, part, ref buffer, ref end);
                    byte[] bytes = buffer as byte[];
                    if ((buffer != null && bytes == null) || (buffer == null && !end)) { RaiseWarning(name, bzWarning.bwrInvalidMemoryData); return; }
                    if (bytes != null) memory.Write(bytes, 0, bytes.Length);
                }
                data = memory.ToArray();
            }
            byte[] raw = ZipFormat.Pack(entry, data, method, CompressionLevel, encryption, password, EncryptionStrength);
            names[name] = true;
            added.Add(entry);
            addedData.Add(raw);
            outputBytes += raw.Length;
            Progress(name, entry.Size, entry.CompressedSize);
        }

        /// <summary>
        /// Writes ZipFileName anew through a temporary file: the existing entries that keep says
        /// to keep, then the added ones.
        /// </summary>
        private bzError Rewrite(ZipReader existing, Predicate<ZipEntry> keep, List<ZipEntry> added, List<byte[]> addedData)
        {
            string folder = Path.GetDirectoryName(Path.GetFullPath(ZipFileName));
            string temp = Path.Combine(string.IsNullOrEmpty(TempFolder) ? folder : TempFolder, Path.GetRandomFileName());
            try
            {
                using (ZipWriter writer = new ZipWriter(temp, 0, null))
                {
                    if (existing != null)
                        foreach (ZipEntry entry in existing.Entries)
                        {
                            if (!keep(entry)) continue;
                            byte[] raw;
                            try { raw = existing.ReadRaw(entry); }
                            catch (Exception) { return bzError.berrReadZipFile; }
                            writer.Add(entry, raw);
                        }
                    for (int i = 0; i < added.Count; i++) writer.Add(added[i], addedData[i]);
                    writer.Finish(existing == null ? "" : existing.Comment, null);
                }
            }
            catch (IOException) { return bzError.berrWriteTempFile; }
            catch (UnauthorizedAccessException) { return bzError.berrOpenTempFile; }
            if (existing != null) existing.Dispose();
            try
            {
                File.Delete(ZipFileName);
                File.Move(temp, ZipFileName);
            }
            catch (Exception) { return bzError.berrMoveTempFile; }
            return bzError.berrSuccess;
        }
    }
}

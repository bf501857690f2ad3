// Stand-in for the BrateRix zip component (a Windows COM/ActiveX control and DLL that can't be had
// here): unzipping to disk or to memory.
using System;
using System.Collections.Generic;
using System.IO;
using BrateRix;

namespace BrateRixStub
{
    public partial class ZipComponent
    {
        public bzError Unzip()
        {
            return Run(bzOperation.boUnzipping, () =>
            {
                ZipReader reader;
                bzError opened = OpenZip(ZipFileName, out reader);
                if (opened != bzError.berrSuccess) return opened;
                using (reader)
                {
                    List<ZipEntry> chosen = new List<ZipEntry>();
                    foreach (ZipEntry entry in reader.Entries)
                        if (Selected(entry.Name, entry.Modified, entry.Size, entry.Attributes) && filters.PassesDisk(Target(entry), entry.Modified))
                        {
                            chosen.Add(entry);
                            total++;
                            totalBytes += entry.Size;
                        }
                    WarnUnmatched(reader.Entries.ConvertAll(entry => entry.Name));
                    if (chosen.Count == 0) return bzError.berrNothingToProcess;
                    string password = Password;
                    foreach (ZipEntry entry in chosen)
                    {
                        if (Abort) return bzError.berrUserAbort;
                        UnzipEntry(reader, entry, ref password);
                    }
                }
                return bzError.berrSuccess;
            });
        }

        /// <summary>Where an entry goes: under DestinationFolder, its folders kept with PreservePaths.</summary>
        private string Target(ZipEntry entry)
        {
            string name = entry.Name.TrimEnd('/');
            if (!PreservePaths) name = name.Substring(name.LastIndexOf('/') + 1);
            return Path.Combine(DestinationFolder ?? "", name.Replace('/', Path.DirectorySeparatorChar));
        }

        /// <summary>
        /// Unzips one entry. The password that fits is kept for the entries after it.
        /// </summary>
        private void UnzipEntry(ZipReader reader, ZipEntry entry, ref string password)
        {
            string destination = Target(entry);
            bzDataMedium medium = bzDataMedium.bdmDisk;
            DateTime modified = entry.Modified, accessed = modified, created = modified;
            bzFileAttributes attributes = entry.Attributes;
            string entryPassword = password;
            bool skip = false;
            if (UnzippingFile != null)
                UnzippingFile(entry.Name, ref medium, ref destination, entry.Comment, entry.CompressionMethod, High(entry.Size), (int)entry.Size,
                    High(entry.CompressedSize), (int)entry.CompressedSize, entry.CompressionFactor, (int)entry.Crc, ref modified, ref accessed,
                    ref created, ref attributes, entry.EncryptionMethod, ref entryPassword, entry.Disk, ref skip);
            if (skip) return;
            // A folder is created only where its destination stays the disk.
            if (entry.IsFolder)
            {
                try { if (medium == bzDataMedium.bdmDisk && PreservePaths) Directory.CreateDirectory(destination); }
                catch (Exception) { Skip(entry, medium, destination, bzSkippingReason.bsrWriteFile); return; }
                processed++;
                return;
            }
            if (medium == bzDataMedium.bdmDisk && File.Exists(destination)
                && !MayReplace(destination, entry.Name, entry.Comment, entry.Size, modified, accessed, created, attributes))
            {
                Skip(entry, medium, destination, bzSkippingReason.bsrUserReplace);
                return;
            }
            byte[] raw, data;
            try { raw = reader.ReadRaw(entry); }
            catch (Exception) { Skip(entry, medium, destination, bzSkippingReason.bsrReadFile); return; }
            while (true)
            {
                try { data = ZipFormat.Unpack(entry, raw, entryPassword); }
                catch (NotSupportedException) { Skip(entry, medium, destination, bzSkippingReason.bsrUnsupportedCompressionMethod); return; }
                catch (Exception) { Skip(entry, medium, destination, bzSkippingReason.bsrIncorrectCrc); return; }
                if (data != null) break;
                // Asked again until the password fits; a cancel, or no new password, skips the entry.
                string retry = entryPassword;
                bool cancel = false;
                if (IncorrectPassword != null) IncorrectPassword(entry.Name, ref retry, ref cancel);
                if (cancel || retry == entryPassword) { Skip(entry, medium, destination, bzSkippingReason.bsrIncorrectPassword); return; }
                entryPassword = retry;
            }
            if (entry.EncryptionMethod != bzEncryptionMethod.bemNone) password = entryPassword;
            if (medium != bzDataMedium.bdmDisk)
            {
                int part = 0;
                do
                {
                    int length = Math.Min(65536, data.Length - part * 65536);
                    object buffer = new byte[length];
                    Array.Copy(data, part * 65536, (byte[])buffer, 0, length);
                    if (ReturningBuffer != null) ReturningBuffer(entry.Name, part, ref buffer, (part + 1) * 65536 >= data.Length);
                } while (++part * 65536 < data.Length);
            }
            else
            {
                try
                {
                    string folder = Path.GetDirectoryName(destination);
                    if (!string.IsNullOrEmpty(folder)) Directory.CreateDirectory(folder);
                    if (File.Exists(destination)) File.SetAttributes(destination, FileAttributes.Normal);
                    File.WriteAllBytes(destination, data);
                    File.SetLastWriteTime(destination, modified);
                    if (((int)attributes & 0x27) != 0) File.SetAttributes(destination, (FileAttributes)((int)attributes & 0x27));
                }
                catch (Exception) { Skip(entry, medium, destination, bzSkippingReason.bsrWriteFile); return; }
            }
            outputBytes += data.Length;
            Progress(entry.Name, entry.Size, entry.CompressedSize);
        }
    }
}

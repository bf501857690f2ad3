// Stand-in for the BrateRix zip component (a Windows COM/ActiveX control and DLL that can't be had
// here): deleting entries, and repairing an archive from its local headers.
using System;
using System.Collections.Generic;
using System.IO;
using BrateRix;

namespace BrateRixStub
{
    public partial class ZipComponent
    {
        public bzError Delete()
        {
            return Run(bzOperation.boDeleting, () =>
            {
                ZipReader reader;
                bzError opened = OpenZip(ZipFileName, out reader);
                if (opened != bzError.berrSuccess) return opened;
                using (reader)
                {
                    if (reader.Data.Starts.Count > 1) return bzError.berrUpdateSplitZip;
                    List<ZipEntry> deleted = new List<ZipEntry>();
                    foreach (ZipEntry entry in reader.Entries)
                    {
                        if (!Selected(entry.Name, entry.Modified, entry.Size, entry.Attributes)) continue;
                        if (Abort) return bzError.berrUserAbort;
                        total++;
                        totalBytes += entry.Size;
                        bool skip = false;
                        if (DeletingFile != null)
                            DeletingFile(entry.Name, entry.Comment, entry.CompressionMethod, High(entry.Size), (int)entry.Size, High(entry.CompressedSize),
                                (int)entry.CompressedSize, entry.CompressionFactor, (int)entry.Crc, entry.Modified, entry.Modified, entry.Modified,
                                entry.Attributes, entry.EncryptionMethod, ref skip);
                        if (skip) continue;
                        deleted.Add(entry);
                        processed++;
                        processedBytes += entry.Size;
                    }
                    WarnUnmatched(reader.Entries.ConvertAll(entry => entry.Name));
                    if (total == 0) return bzError.berrNothingToProcess;
                    if (deleted.Count == 0) return bzError.berrSuccess;
                    return Rewrite(reader, entry => !deleted.Contains(entry), new List<ZipEntry>(), new List<byte[]>());
                }
            });
        }

        /// <summary>
        /// Reads the entries of ZipFileName from their local headers, whatever its central directory
        /// holds, and writes them with a new central directory to OutputFileName. An entry cut off
        /// by the end of the file is skipped.
        /// </summary>
        public bzError RepairZip()
        {
            return Run(bzOperation.boRepairing, () =>
            {
                if (string.IsNullOrEmpty(ZipFileName) || !File.Exists(ZipFileName)) return bzError.berrNoZipFile;
                byte[] data;
                try { data = File.ReadAllBytes(ZipFileName); }
                catch (Exception) { return bzError.berrOpenZipFile; }
                List<ZipEntry> entries = new List<ZipEntry>();
                List<byte[]> raws = new List<byte[]>();
                for (int at = Find(data, 0x04034b50, 0); at >= 0 && at + 30 <= data.Length; at = Find(data, 0x04034b50, at))
                {
                    ZipEntry entry = new ZipEntry
                    {
                        VersionNeeded = BitConverter.ToUInt16(data, at + 4), Flags = BitConverter.ToUInt16(data, at + 6),
                        Method = BitConverter.ToUInt16(data, at + 8), DosTime = BitConverter.ToUInt32(data, at + 10),
                        Crc = BitConverter.ToUInt32(data, at + 14), CompressedSize = BitConverter.ToUInt32(data, at + 18),
                        Size = BitConverter.ToUInt32(data, at + 22),
                    };
                    int nameLength = BitConverter.ToUInt16(data, at + 26), extraLength = BitConverter.ToUInt16(data, at + 28);
                    int start = at + 30 + nameLength + extraLength;
                    if (start > data.Length) break;
                    entry.Name = ZipFormat.NameEncoding(entry.Flags).GetString(data, at + 30, nameLength);
                    entry.Extra = new byte[extraLength];
                    Array.Copy(data, at + 30 + nameLength, entry.Extra, 0, extraLength);
                    if (entry.Name.EndsWith("/")) entry.ExternalAttributes = 0x10;
                    // With a data descriptor the sizes and the CRC follow the data; without it the entry is cut off.
                    bool described = (entry.Flags & 8) != 0 && entry.CompressedSize == 0;
                    int descriptor = described ? Find(data, 0x08074b50, start) : -1;
                    bool found = descriptor >= 0 && descriptor + 16 <= data.Length;
                    if (found)
                    {
                        entry.CompressedSize = descriptor - start;
                        entry.Crc = BitConverter.ToUInt32(data, descriptor + 4);
                        entry.Size = BitConverter.ToUInt32(data, descriptor + 12);
                    }
                    total++;
                    totalBytes += entry.Size;
                    if (start + entry.CompressedSize > data.Length || (described && !found))
                    {
                        Skip(entry, bzDataMedium.bdmDisk, ZipFileName, bzSkippingReason.bsrReadFile);
                        break;
                    }
                    if (Abort) return bzError.berrUserAbort;
                    byte[] raw = new byte[entry.CompressedSize];
                    Array.Copy(data, start, raw, 0, raw.Length);
                    if (RepairingFile != null)
                        RepairingFile(entry.Name, entry.Comment, entry.CompressionMethod, High(entry.Size), (int)entry.Size, High(entry.CompressedSize),
                            (int)entry.CompressedSize, entry.CompressionFactor, (int)entry.Crc, entry.Modified, entry.Modified, entry.Modified,
                            entry.Attributes, entry.EncryptionMethod, 0);
                    entries.Add(entry);
                    raws.Add(raw);
                    outputBytes += raw.Length;
                    Progress(entry.Name, entry.Size, entry.CompressedSize);
                    at = start + raw.Length;
                }
                if (entries.Count == 0) return bzError.berrInvalidZipStructure;
                try
                {
                    using (ZipWriter writer = new ZipWriter(OutputFileName, 0, null))
                    {
                        for (int i = 0; i < entries.Count; i++) writer.Add(entries[i], raws[i]);
                        if (!writer.Finish("", written => MayReplace(OutputFileName, written))) return bzError.berrUserAbort;
                    }
                }
                catch (Exception) { return bzError.berrWriteZipFile; }
                return bzError.berrSuccess;
            });
        }

        /// <summary>Where a four-byte signature next stands in data, from start on, or -1.</summary>
        private static int Find(byte[] data, uint signature, int start)
        {
            for (int i = start; i + 4 <= data.Length; i++)
                if (BitConverter.ToUInt32(data, i) == signature) return i;
            return -1;
        }
    }
}

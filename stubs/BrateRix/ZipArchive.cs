// Stand-in for the BrateRix zip component (the real component is a Windows COM/ActiveX control and
// DLL that can't be had here): the zip format itself, read and written on the framework's
// DeflateStream, AES, HMAC-SHA1 and PBKDF2 classes.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Security.Cryptography;
using System.Text;
using BrateRix;

namespace BrateRixStub
{
    /// <summary>One entry as its central directory header holds it.</summary>
    internal sealed class ZipEntry
    {
        public string Name, Comment = "";
        public ushort VersionMadeBy = 20, VersionNeeded = 20, Flags, Method, InternalAttributes;
        public uint DosTime, Crc, ExternalAttributes;
        public long CompressedSize, Size, Offset;
        public int Disk;
        public byte[] Extra = new byte[0];
        /// <summary>Where the local header starts in the reader's stream.</summary>
        public long LocalHeader;

        public bool IsFolder { get { return Name.EndsWith("/") || (ExternalAttributes & 0x10) != 0; } }
        public bool IsAes { get { return Method == 99; } }
        public int AesStrength { get { byte[] aes = AesExtra(); return aes == null ? 3 : aes[4]; } }
        public bzCompressionMethod CompressionMethod { get { byte[] aes = AesExtra(); return (bzCompressionMethod)(aes == null ? Method : BitConverter.ToUInt16(aes, 5)); } }
        public bzEncryptionMethod EncryptionMethod { get { return (Flags & 1) == 0 ? bzEncryptionMethod.bemNone : IsAes ? bzEncryptionMethod.bemWinZipAES : bzEncryptionMethod.bemStandard; } }
        public bzFileAttributes Attributes { get { return (bzFileAttributes)(ExternalAttributes & 0x3F); } }
        public DateTime Modified { get { return ZipFormat.FromDos(DosTime); } }
        public short CompressionFactor { get { return (short)(Size == 0 || CompressedSize >= Size ? 0 : Math.Round(100.0 - CompressedSize * 100.0 / Size)); } }

        /// <summary>The data of the WinZip AES extra field (0x9901), or null.</summary>
        public byte[] AesExtra()
        {
            for (int i = 0; i + 4 <= Extra.Length; i += 4 + BitConverter.ToUInt16(Extra, i + 2))
                if (BitConverter.ToUInt16(Extra, i) == 0x9901 && i + 11 <= Extra.Length)
                {
                    byte[] data = new byte[7];
                    Array.Copy(Extra, i + 4, data, 0, 7);
                    return data;
                }
            return null;
        }
    }

    /// <summary>A read-only stream over the volumes of a split archive, one after the other.</summary>
    internal sealed class VolumeStream : Stream
    {
        private readonly List<FileStream> volumes = new List<FileStream>();
        public readonly List<long> Starts = new List<long>();
        private long length, position;

        public VolumeStream(IEnumerable<string> paths)
        {
            foreach (string path in paths)
            {
                FileStream volume = File.OpenRead(path);
                volumes.Add(volume);
                Starts.Add(length);
                length += volume.Length;
            }
        }

        public override int Read(byte[] buffer, int offset, int count)
        {
            int i = volumes.Count - 1;
            while (i > 0 && Starts[i] > position) i--;
            if (position >= length) return 0;
            volumes[i].Position = position - Starts[i];
            int read = volumes[i].Read(buffer, offset, count);
            position += read;
            return read;
        }

        public override long Seek(long offset, SeekOrigin origin)
        {
            position = origin == SeekOrigin.Begin ? offset : origin == SeekOrigin.Current ? position + offset : length + offset;
            return position;
        }

        public override bool CanRead { get { return true; } }
        public override bool CanSeek { get { return true; } }
        public override bool CanWrite { get { return false; } }
        public override long Length { get { return length; } }
        public override long Position { get { return position; } set { position = value; } }
        public override void Flush() { }
        public override void SetLength(long value) { throw new NotSupportedException(); }
        public override void Write(byte[] buffer, int offset, int count) { throw new NotSupportedException(); }
        protected override void Dispose(bool disposing) { foreach (FileStream volume in volumes) volume.Dispose(); }
    }

    /// <summary>An archive opened for reading through its end-of-central-directory record.</summary>
    internal sealed class ZipReader : IDisposable
    {
        public readonly List<ZipEntry> Entries = new List<ZipEntry>();
        public VolumeStream Data;
        public string Comment = "";

        /// <summary>
        /// Reads the central directory of path. A split archive's other volumes (name.z01, ..) are
        /// looked for beside it, then where provideDisk (disk number, volume name) says, if it
        /// gives a folder.
        /// </summary>
        public static bzError Open(string path, Func<int, string, string> provideDisk, Action<int, int> readingEntry, out ZipReader reader)
        {
            reader = null;
            if (string.IsNullOrEmpty(path) || !File.Exists(path)) return bzError.berrNoZipFile;
            byte[] tail;
            try
            {
                using (FileStream file = File.OpenRead(path))
                {
                    tail = new byte[(int)Math.Min(file.Length, 65557)];
                    file.Position = file.Length - tail.Length;
                    ZipFormat.ReadFully(file, tail);
                }
            }
            catch (IOException) { return bzError.berrOpenZipFile; }
            catch (UnauthorizedAccessException) { return bzError.berrOpenZipFile; }
            int eocd = tail.Length - 22;
            while (eocd >= 0 && BitConverter.ToUInt32(tail, eocd) != 0x06054b50) eocd--;
            if (eocd < 0) return bzError.berrInvalidZipStructure;
            int lastDisk = BitConverter.ToUInt16(tail, eocd + 4), cdDisk = BitConverter.ToUInt16(tail, eocd + 6);
            int count = BitConverter.ToUInt16(tail, eocd + 10);
            long cdSize = BitConverter.ToUInt32(tail, eocd + 12), cdOffset = BitConverter.ToUInt32(tail, eocd + 16);
            List<string> paths = new List<string>();
            for (int disk = 1; disk <= lastDisk; disk++)
            {
                string volume = ZipFormat.VolumeName(path, disk);
                if (!File.Exists(volume))
                {
                    string folder = provideDisk(disk, Path.GetFileName(volume));
                    if (string.IsNullOrEmpty(folder)) return bzError.berrDiskNotProvided;
                    volume = Path.Combine(folder, Path.GetFileName(volume));
                    if (!File.Exists(volume)) return bzError.berrDiskNotProvided;
                }
                paths.Add(volume);
            }
            paths.Add(path);
            reader = new ZipReader();
            reader.Data = new VolumeStream(paths);
            bzError result = reader.ReadDirectory(lastDisk, cdDisk, count, cdSize, cdOffset, tail.Length - eocd, readingEntry);
            if (result != bzError.berrSuccess) { reader.Dispose(); reader = null; }
            return result;
        }

        private bzError ReadDirectory(int lastDisk, int cdDisk, int count, long cdSize, long cdOffset, int eocdFromEnd, Action<int, int> readingEntry)
        {
            // A prefix that the offsets do not count (a self-extractor's stub) moves every offset.
            long cdStart = Data.Starts[cdDisk] + cdOffset;
            long shift = lastDisk == 0 ? Data.Length - eocdFromEnd - cdSize - cdStart : 0;
            if (shift < 0 || cdStart + shift + cdSize > Data.Length) return bzError.berrInvalidZipStructure;
            byte[] cd = new byte[cdSize];
            Data.Position = cdStart + shift;
            ZipFormat.ReadFully(Data, cd);
            int at = 0;
            for (int i = 0; i < count; i++)
            {
                if (at + 46 > cd.Length || BitConverter.ToUInt32(cd, at) != 0x02014b50) return bzError.berrInvalidZipStructure;
                ZipEntry entry = new ZipEntry();
                entry.VersionMadeBy = BitConverter.ToUInt16(cd, at + 4);
                entry.VersionNeeded = BitConverter.ToUInt16(cd, at + 6);
                entry.Flags = BitConverter.ToUInt16(cd, at + 8);
                entry.Method = BitConverter.ToUInt16(cd, at + 10);
                entry.DosTime = BitConverter.ToUInt32(cd, at + 12);
                entry.Crc = BitConverter.ToUInt32(cd, at + 16);
                entry.CompressedSize = BitConverter.ToUInt32(cd, at + 20);
                entry.Size = BitConverter.ToUInt32(cd, at + 24);
                int nameLength = BitConverter.ToUInt16(cd, at + 28), extraLength = BitConverter.ToUInt16(cd, at + 30), commentLength = BitConverter.ToUInt16(cd, at + 32);
                entry.Disk = BitConverter.ToUInt16(cd, at + 34);
                entry.InternalAttributes = BitConverter.ToUInt16(cd, at + 36);
                entry.ExternalAttributes = BitConverter.ToUInt32(cd, at + 38);
                entry.Offset = BitConverter.ToUInt32(cd, at + 42);
                if (at + 46 + nameLength + extraLength + commentLength > cd.Length || entry.Disk > lastDisk) return bzError.berrInvalidZipStructure;
                Encoding encoding = ZipFormat.NameEncoding(entry.Flags);
                entry.Name = encoding.GetString(cd, at + 46, nameLength);
                entry.Extra = new byte[extraLength];
                Array.Copy(cd, at + 46 + nameLength, entry.Extra, 0, extraLength);
                entry.Comment = encoding.GetString(cd, at + 46 + nameLength + extraLength, commentLength);
                entry.LocalHeader = Data.Starts[entry.Disk] + entry.Offset + shift;
                Entries.Add(entry);
                at += 46 + nameLength + extraLength + commentLength;
                readingEntry(i + 1, count);
            }
            return bzError.berrSuccess;
        }

        /// <summary>The entry's stored bytes: compressed, and encrypted where it is.</summary>
        public byte[] ReadRaw(ZipEntry entry)
        {
            byte[] header = new byte[30];
            Data.Position = entry.LocalHeader;
            if (ZipFormat.ReadFully(Data, header) != 30 || BitConverter.ToUInt32(header, 0) != 0x04034b50) throw new InvalidDataException();
            Data.Position = entry.LocalHeader + 30 + BitConverter.ToUInt16(header, 26) + BitConverter.ToUInt16(header, 28);
            byte[] raw = new byte[entry.CompressedSize];
            if (ZipFormat.ReadFully(Data, raw) != raw.Length) throw new EndOfStreamException();
            return raw;
        }

        public void Dispose() { if (Data != null) Data.Dispose(); }
    }

    /// <summary>
    /// Writes an archive: each entry's local header and stored bytes, then the central directory.
    /// With a split size above 0 it writes volumes name.z01, name.z02, .. and last name.zip. The
    /// volumes are written under names of their own and take their places only when finished.
    /// </summary>
    internal sealed class ZipWriter : IDisposable
    {
        private readonly string path;
        private readonly long splitSize;
        private readonly List<string> volumes = new List<string>();
        private FileStream current;
        private readonly List<ZipEntry> written = new List<ZipEntry>();

        public ZipWriter(string path, long splitSize, byte[] prefix)
        {
            this.path = Path.GetFullPath(path);
            this.splitSize = splitSize;
            NextVolume();
            if (prefix != null) current.Write(prefix, 0, prefix.Length);
            if (splitSize > 0) Write(BitConverter.GetBytes(0x08074b50u), false);
        }

        private void NextVolume()
        {
            if (current != null) current.Dispose();
            volumes.Add(path + ".part" + (volumes.Count + 1));
            current = new FileStream(volumes[volumes.Count - 1], FileMode.Create, FileAccess.Write);
        }

        /// <summary>Writes bytes; a header (whole) goes to a new volume when it does not fit.</summary>
        private void Write(byte[] bytes, bool mayBreak)
        {
            int at = 0;
            while (at < bytes.Length)
            {
                long room = splitSize > 0 ? splitSize - current.Position : long.MaxValue;
                if (room <= 0 || (!mayBreak && room < bytes.Length && bytes.Length <= splitSize)) { NextVolume(); continue; }
                int part = (int)Math.Min(room, bytes.Length - at);
                current.Write(bytes, at, part);
                at += part;
            }
        }

        public void Add(ZipEntry entry, byte[] raw)
        {
            Encoding encoding = ZipFormat.NameEncoding(entry.Flags);
            byte[] name = encoding.GetBytes(entry.Name);
            MemoryStream header = new MemoryStream();
            BinaryWriter w = new BinaryWriter(header);
            w.Write(0x04034b50u); w.Write(entry.VersionNeeded); w.Write(entry.Flags); w.Write(entry.Method); w.Write(entry.DosTime);
            w.Write(entry.Crc); w.Write((uint)entry.CompressedSize); w.Write((uint)entry.Size);
            w.Write((ushort)name.Length); w.Write((ushort)entry.Extra.Length); w.Write(name); w.Write(entry.Extra);
            if (splitSize > 0 && splitSize - current.Position < header.Length) NextVolume();
            entry.Disk = volumes.Count - 1;
            entry.Offset = current.Position;
            Write(header.ToArray(), false);
            Write(raw, true);
            if ((entry.Flags & 8) != 0)
            {
                MemoryStream descriptor = new MemoryStream();
                BinaryWriter d = new BinaryWriter(descriptor);
                d.Write(0x08074b50u); d.Write(entry.Crc); d.Write((uint)entry.CompressedSize); d.Write((uint)entry.Size);
                Write(descriptor.ToArray(), false);
            }
            written.Add(entry);
        }

        /// <summary>
        /// Writes the central directory and the end record, and moves the volumes into place. Where a
        /// file stands at the archive's path, mayReplace (given the new file) is asked first; when it
        /// says no, nothing is moved and Finish returns false.
        /// </summary>
        public bool Finish(string comment, Func<FileInfo, bool> mayReplace)
        {
            MemoryStream cd = new MemoryStream();
            BinaryWriter w = new BinaryWriter(cd);
            for (int i = 0; i < written.Count; i++)
            {
                ZipEntry entry = written[i];
                Encoding encoding = ZipFormat.NameEncoding(entry.Flags);
                byte[] name = encoding.GetBytes(entry.Name), entryComment = encoding.GetBytes(entry.Comment ?? "");
                w.Write(0x02014b50u); w.Write(entry.VersionMadeBy); w.Write(entry.VersionNeeded); w.Write(entry.Flags); w.Write(entry.Method);
                w.Write(entry.DosTime); w.Write(entry.Crc); w.Write((uint)entry.CompressedSize); w.Write((uint)entry.Size);
                w.Write((ushort)name.Length); w.Write((ushort)entry.Extra.Length); w.Write((ushort)entryComment.Length);
                w.Write((ushort)entry.Disk); w.Write(entry.InternalAttributes); w.Write(entry.ExternalAttributes); w.Write((uint)entry.Offset);
                w.Write(name); w.Write(entry.Extra); w.Write(entryComment);
            }
            byte[] archiveComment = Encoding.UTF8.GetBytes(comment ?? "");
            if (splitSize > 0 && splitSize - current.Position < Math.Min(splitSize, cd.Length)) NextVolume();
            int cdDisk = volumes.Count - 1;
            long cdOffset = current.Position;
            Write(cd.ToArray(), true);
            if (splitSize > 0 && splitSize - current.Position < 22 + archiveComment.Length) NextVolume();
            MemoryStream end = new MemoryStream();
            BinaryWriter e = new BinaryWriter(end);
            int countHere = cdDisk == volumes.Count - 1 ? written.Count : 0;
            e.Write(0x06054b50u); e.Write((ushort)(volumes.Count - 1)); e.Write((ushort)cdDisk); e.Write((ushort)countHere); e.Write((ushort)written.Count);
            e.Write((uint)cd.Length); e.Write((uint)cdOffset); e.Write((ushort)archiveComment.Length); e.Write(archiveComment);
            Write(end.ToArray(), false);
            current.Dispose();
            current = null;
            if (File.Exists(path) && mayReplace != null && !mayReplace(new FileInfo(volumes[volumes.Count - 1]))) return false;
            for (int i = 0; i < volumes.Count; i++)
            {
                string target = i == volumes.Count - 1 ? path : ZipFormat.VolumeName(path, i + 1);
                if (File.Exists(target)) File.Delete(target);
                File.Move(volumes[i], target);
            }
            return true;
        }

        /// <summary>Closes the volume being written, and deletes the volumes that did not take their places.</summary>
        public void Dispose()
        {
            if (current != null) current.Dispose();
            foreach (string volume in volumes)
                if (File.Exists(volume)) File.Delete(volume);
        }
    }

    /// <summary>Deflate, CRC-32, DOS times, and the two kinds of zip encryption.</summary>
    internal static class ZipFormat
    {
        private static readonly uint[] CrcTable = MakeCrcTable();
        private static readonly RandomNumberGenerator Random = RandomNumberGenerator.Create();

        private static uint[] MakeCrcTable()
        {
            uint[] table = new uint[256];
            for (uint n = 0; n < 256; n++)
            {
                uint c = n;
                for (int k = 0; k < 8; k++) c = (c & 1) != 0 ? 0xEDB88320 ^ (c >> 1) : c >> 1;
                table[n] = c;
            }
            return table;
        }

        public static uint Crc32(byte[] data)
        {
            uint crc = 0xFFFFFFFF;
            foreach (byte b in data) crc = CrcTable[(crc ^ b) & 0xFF] ^ (crc >> 8);
            return crc ^ 0xFFFFFFFF;
        }

        public static int ReadFully(Stream stream, byte[] buffer)
        {
            int total = 0, read;
            while (total < buffer.Length && (read = stream.Read(buffer, total, buffer.Length - total)) > 0) total += read;
            return total;
        }

        /// <summary>Volume n of a split archive: name.z01 for 1, name.z02 for 2, ..</summary>
        public static string VolumeName(string zipPath, int disk)
        {
            return Path.ChangeExtension(zipPath, ".z" + disk.ToString("00"));
        }

        public static Encoding NameEncoding(ushort flags)
        {
            if ((flags & 0x800) != 0) return Encoding.UTF8;
            try { return Encoding.GetEncoding(437); }
            catch (Exception) { return Encoding.GetEncoding(28591); }
        }

        public static DateTime FromDos(uint dos)
        {
            try
            {
                return new DateTime((int)(dos >> 25) + 1980, (int)(dos >> 21) & 15, (int)(dos >> 16) & 31,
                    (int)(dos >> 11) & 31, (int)(dos >> 5) & 63, (int)(dos & 31) * 2);
            }
            catch (ArgumentOutOfRangeException) { return new DateTime(1980, 1, 1); }
        }

        public static uint ToDos(DateTime time)
        {
            if (time.Year < 1980) time = new DateTime(1980, 1, 1);
            return (uint)((time.Year - 1980) << 25 | time.Month << 21 | time.Day << 16 | time.Hour << 11 | time.Minute << 5 | time.Second / 2);
        }

        /// <summary>
        /// Compresses and encrypts data into the entry's stored bytes, and sets its method, flags,
        /// sizes, CRC and, for AES, its extra field.
        /// </summary>
        public static byte[] Pack(ZipEntry entry, byte[] data, bzCompressionMethod method, short level, bzEncryptionMethod encryption, string password, int strength)
        {
            entry.Crc = Crc32(data);
            entry.Size = data.Length;
            ushort actual = 0;
            byte[] packed = data;
            if (method != bzCompressionMethod.bcmStore && level != 0 && data.Length > 0)
            {
                MemoryStream compressed = new MemoryStream();
                using (DeflateStream deflate = new DeflateStream(compressed, level <= 3 ? CompressionLevel.Fastest : CompressionLevel.Optimal, true))
                    deflate.Write(data, 0, data.Length);
                if (compressed.Length < data.Length) { packed = compressed.ToArray(); actual = 8; }
            }
            entry.Method = actual;
            entry.Flags = (ushort)(entry.Flags & 0x800);
            entry.Extra = new byte[0];
            entry.VersionNeeded = 20;
            if (encryption == bzEncryptionMethod.bemStandard)
            {
                entry.Flags |= 1;
                byte[] header = new byte[12];
                Random.GetBytes(header);
                header[11] = (byte)(entry.Crc >> 24);
                packed = Traditional(password, Concat(header, packed), true);
            }
            else if (encryption == bzEncryptionMethod.bemWinZipAES)
            {
                int code = strength == 128 ? 1 : strength == 192 ? 2 : 3;
                entry.Flags |= 1;
                entry.Method = 99;
                entry.VersionNeeded = 51;
                entry.Extra = new byte[] { 0x01, 0x99, 7, 0, 1, 0, (byte)'A', (byte)'E', (byte)code, (byte)actual, 0 };
                byte[] salt = new byte[4 * (code + 1)];
                Random.GetBytes(salt);
                byte[] aesKey, macKey, verifier;
                AesKeys(password, salt, code, out aesKey, out macKey, out verifier);
                byte[] encrypted = AesCtr(aesKey, packed);
                byte[] mac = new HMACSHA1(macKey).ComputeHash(encrypted);
                packed = Concat(Concat(salt, verifier), Concat(encrypted, Slice(mac, 0, 10)));
            }
            entry.CompressedSize = packed.Length;
            return packed;
        }

        /// <summary>
        /// Decrypts and decompresses an entry's stored bytes. Null means the password does not fit;
        /// InvalidDataException a damaged entry, NotSupportedException an unknown method.
        /// </summary>
        public static byte[] Unpack(ZipEntry entry, byte[] raw, string password)
        {
            if (entry.EncryptionMethod == bzEncryptionMethod.bemStandard)
            {
                if (raw.Length < 12) throw new InvalidDataException();
                byte[] plain = Traditional(password, raw, false);
                byte check = (entry.Flags & 8) != 0 ? (byte)(entry.DosTime >> 8) : (byte)(entry.Crc >> 24);
                if (plain[11] != check) return null;
                raw = Slice(plain, 12, plain.Length - 12);
            }
            else if (entry.IsAes)
            {
                int code = entry.AesStrength, saltLength = 4 * (code + 1);
                if (raw.Length < saltLength + 12) throw new InvalidDataException();
                byte[] aesKey, macKey, verifier;
                AesKeys(password, Slice(raw, 0, saltLength), code, out aesKey, out macKey, out verifier);
                if (raw[saltLength] != verifier[0] || raw[saltLength + 1] != verifier[1]) return null;
                byte[] encrypted = Slice(raw, saltLength + 2, raw.Length - saltLength - 12);
                byte[] mac = new HMACSHA1(macKey).ComputeHash(encrypted);
                for (int i = 0; i < 10; i++)
                    if (mac[i] != raw[raw.Length - 10 + i]) throw new InvalidDataException();
                raw = AesCtr(aesKey, encrypted);
            }
            byte[] data;
            if (entry.CompressionMethod == bzCompressionMethod.bcmStore) data = raw;
            else if (entry.CompressionMethod == bzCompressionMethod.bcmDeflate)
            {
                MemoryStream output = new MemoryStream();
                using (DeflateStream inflate = new DeflateStream(new MemoryStream(raw), CompressionMode.Decompress))
                    inflate.CopyTo(output);
                data = output.ToArray();
            }
            else throw new NotSupportedException();
            // AE-2 keeps no CRC: its HMAC stands in for it.
            byte[] aes = entry.AesExtra();
            if (data.Length != entry.Size || ((aes == null || aes[0] == 1) && Crc32(data) != entry.Crc)) throw new InvalidDataException();
            return data;
        }

        private static byte[] Slice(byte[] bytes, int start, int length)
        {
            byte[] part = new byte[length];
            Array.Copy(bytes, start, part, 0, length);
            return part;
        }

        private static byte[] Concat(byte[] first, byte[] second)
        {
            byte[] both = new byte[first.Length + second.Length];
            first.CopyTo(both, 0);
            second.CopyTo(both, first.Length);
            return both;
        }

        /// <summary>The traditional PKWARE cipher over the whole buffer.</summary>
        private static byte[] Traditional(string password, byte[] input, bool encrypt)
        {
            uint[] keys = { 305419896, 591751049, 878082192 };
            foreach (byte b in Encoding.UTF8.GetBytes(password ?? "")) UpdateKeys(keys, b);
            byte[] output = new byte[input.Length];
            for (int i = 0; i < input.Length; i++)
            {
                uint temp = (keys[2] | 2) & 0xFFFF;
                byte stream = (byte)((temp * (temp ^ 1)) >> 8);
                output[i] = (byte)(input[i] ^ stream);
                UpdateKeys(keys, encrypt ? input[i] : output[i]);
            }
            return output;
        }

        private static void UpdateKeys(uint[] keys, byte b)
        {
            keys[0] = CrcTable[(keys[0] ^ b) & 0xFF] ^ (keys[0] >> 8);
            keys[1] = (keys[1] + (keys[0] & 0xFF)) * 134775813 + 1;
            keys[2] = CrcTable[(keys[2] ^ (keys[1] >> 24)) & 0xFF] ^ (keys[2] >> 8);
        }

        /// <summary>WinZip AES keys: PBKDF2-HMAC-SHA1, 1000 rounds, over the password and salt.</summary>
        private static void AesKeys(string password, byte[] salt, int code, out byte[] aesKey, out byte[] macKey, out byte[] verifier)
        {
            int keyLength = 8 * (code + 1);
            byte[] keys = new Rfc2898DeriveBytes(Encoding.UTF8.GetBytes(password ?? ""), salt, 1000).GetBytes(2 * keyLength + 2);
            aesKey = Slice(keys, 0, keyLength);
            macKey = Slice(keys, keyLength, keyLength);
            verifier = Slice(keys, 2 * keyLength, 2);
        }

        /// <summary>AES in counter mode with a little-endian counter from 1, as WinZip uses it.</summary>
        private static byte[] AesCtr(byte[] key, byte[] input)
        {
            byte[] output = new byte[input.Length], counter = new byte[16], stream = new byte[16];
            using (Aes aes = Aes.Create())
            {
                aes.Mode = CipherMode.ECB;
                aes.Padding = PaddingMode.None;
                aes.Key = key;
                using (ICryptoTransform block = aes.CreateEncryptor())
                    for (int i = 0; i < input.Length; i++)
                    {
                        if (i % 16 == 0)
                        {
                            for (int k = 0; k < 16 && ++counter[k] == 0; k++) { }
                            block.TransformBlock(counter, 0, 16, stream, 0);
                        }
                        output[i] = (byte)(input[i] ^ stream[i % 16]);
                    }
            }
            return output;
        }
    }
}

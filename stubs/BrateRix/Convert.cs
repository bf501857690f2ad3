// Stand-in for the BrateRix zip component (a Windows COM/ActiveX control and DLL that can't be had
// here): converting between a zip and a self-extractor. The self-extractor's stub is a placeholder
// block that holds the SFX settings as text; no extractor program can be had here.
using System;
using System.IO;
using System.Text;
using BrateRix;

namespace BrateRixStub
{
    public partial class ZipComponent
    {
        /// <summary>
        /// ZipToSfx writes SfxFileName as the stub block followed by the zip, its offsets moved;
        /// SfxToZip writes ZipFileName from the zip inside SfxFileName, in volumes of at most
        /// SplitSize bytes when that is above 0.
        /// </summary>
        public bzError Convert(bzConversionType bctConversion)
        {
            return Run(bzOperation.boConverting, () =>
            {
                bool toSfx = bctConversion == bzConversionType.bctZipToSfx;
                string source = toSfx ? ZipFileName : SfxFileName, target = toSfx ? SfxFileName : ZipFileName;
                if (string.IsNullOrEmpty(source) || !File.Exists(source)) return toSfx ? bzError.berrNoZipFile : bzError.berrNoSfxFile;
                ZipReader reader;
                bzError opened = OpenZip(source, out reader);
                if (opened != bzError.berrSuccess) return opened;
                using (reader)
                {
                    try
                    {
                        using (ZipWriter writer = new ZipWriter(target, toSfx ? 0 : ZipFilters.Join(SplitSizeHigh, SplitSize), toSfx ? SfxStub() : null))
                        {
                            foreach (ZipEntry entry in reader.Entries)
                            {
                                if (Abort) return bzError.berrUserAbort;
                                total++;
                                totalBytes += entry.Size;
                                byte[] raw;
                                try { raw = reader.ReadRaw(entry); }
                                catch (Exception) { return bzError.berrInvalidZipStructure; }
                                writer.Add(entry, raw);
                                processed++;
                                processedBytes += entry.Size;
                                outputBytes += raw.Length;
                            }
                            if (!writer.Finish(reader.Comment, written => MayReplace(target, written))) return bzError.berrUserAbort;
                        }
                    }
                    catch (Exception) { return toSfx ? bzError.berrWriteSfxFile : bzError.berrWriteZipFile; }
                }
                return bzError.berrSuccess;
            });
        }

        private byte[] SfxStub()
        {
            return Encoding.UTF8.GetBytes("BrateRix self-extractor placeholder stub\r\n"
                + "DefaultDestinationFolder=" + SfxDefaultDestinationFolder + "\r\n"
                + "StartupMessage=" + sfxMessages[(int)bzSfxMessage.bsmStartup] + "\r\n"
                + "AboutMessage=" + sfxMessages[(int)bzSfxMessage.bsmAboutBox] + "\r\n"
                + "ReadmeFile=" + SfxReadmeFile + "\r\n"
                + "RunAfter=" + SfxRunAfter + "\r\n"
                + "RequireAdmin=" + SfxRequireAdmin + "\r\n\0");
        }
    }
}

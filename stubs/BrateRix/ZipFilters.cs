// Stand-in for the BrateRix zip component's filters (the real component is a Windows COM/ActiveX
// control and DLL that can't be had here).
using System;
using System.IO;
using BrateRix;

namespace BrateRixStub
{
    /// <summary>Date, size and attribute filters; a size of 0 means no limit.</summary>
    public class ZipFilters : global::BrateRix.BrateRixFilters, IBrateRixFilters__0100
    {
        public bool ExcludeExisting { get; set; }
        public bool ExcludeNotExisting { get; set; }
        public bool ExcludeOlderDate { get; set; }
        public bzFileAttributes RequiredAttributes { get; set; }
        public bzFileAttributes ExcludedAttributes { get; set; }
        public DateTime MinDate { get; set; } = DateTime.MinValue;
        public DateTime MaxDate { get; set; } = DateTime.MaxValue;
        public int MinSize { get; set; }
        public int MaxSize { get; set; }
        public int MinSizeHigh { get; set; }
        public int MaxSizeHigh { get; set; }

        internal static long Join(int high, int low) { return ((long)high << 32) | (uint)low; }

        internal bool Passes(DateTime modified, long size, bzFileAttributes attributes)
        {
            ulong min = (ulong)Join(MinSizeHigh, MinSize), max = (ulong)Join(MaxSizeHigh, MaxSize);
            return modified >= MinDate && modified <= MaxDate
                && (min == 0 || (ulong)size >= min) && (max == 0 || (ulong)size <= max)
                && (attributes & RequiredAttributes) == RequiredAttributes
                && (attributes & ExcludedAttributes) == 0;
        }

        /// <summary>The unzip filters, against the file a zip entry would become.</summary>
        internal bool PassesDisk(string path, DateTime modified)
        {
            bool exists = File.Exists(path);
            return !(exists && ExcludeExisting) && !(!exists && ExcludeNotExisting)
                && !(exists && ExcludeOlderDate && modified < File.GetLastWriteTime(path));
        }
    }
}

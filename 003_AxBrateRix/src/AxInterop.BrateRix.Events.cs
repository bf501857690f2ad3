/*
 * Each class below holds the arguments of one event named in its summary as public, writable
 * fields. Every class has exactly one constructor, which takes the arguments in field order and
 * copies each into the field of the same name, with no checks, conversions or defaults. No class
 * calls another or shares state with another, and an instance holds only the values passed when it
 * was built. Sizes and byte counts travel as pairs of int fields named High and Low, and no class
 * here joins a pair into one number.
 */
using System;
using System.Windows.Forms;

using BrateRix;

namespace AxBrateRix
{
  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ListingFile event.
  /// </summary>
  public class _IBrateRixEvents_ListingFileEvent
  {
    /// <summary>
    /// Stored as given, so a null name or comment passes through the constructor unchanged and
    /// readers must allow for null.
    /// </summary>
    public string sFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    /// <summary>
    /// With the next field this forms a High/Low pair. Code that reads the pair as the upper and
    /// lower 32 bits of one size must cast the low part through uint before joining them, because a
    /// low word of 0x80000000 or more arrives as a negative int. For example, high 1 and low -1
    /// give (1L &lt;&lt; 32) | 0xFFFFFFFF = 8589934591.
    /// </summary>
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    /// <summary>
    /// This is a short with no range check, so any value the caller passes, including a negative
    /// one, is kept.
    /// </summary>
    public short nCompressionFactor;
    /// <summary>
    /// The checksum is held as a signed int, so one with its top bit set shows as negative; format
    /// it via (uint) when displaying it as hex.
    /// </summary>
    public int lCRC32;
    /// <summary>
    /// DateTime is a value type, so each of the three timestamps is copied into the instance, and
    /// later changes to the caller's variables do not reach it.
    /// </summary>
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    /// <summary>
    /// Kept as the enum value passed, even one outside the named members, since the constructor
    /// does no validation.
    /// </summary>
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public int lDiskNumber;

    /// <summary>
    /// Assigns each parameter to the field of the same name. Parameters and fields match one to
    /// one, so a new field needs both a parameter and an assignment here; otherwise it stays at its
    /// default of null, 0, false or DateTime.MinValue.
    /// </summary>
    public _IBrateRixEvents_ListingFileEvent(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber)
		{
			this.sFileName = sFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.lDiskNumber = lDiskNumber;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ZippingFile event.
  /// </summary>
  public class _IBrateRixEvents_ZippingFileEvent
  {
    public string sFileName;
    /// <summary>
    /// Unlike the listing holder, this one carries a source medium and a source file name, and it
    /// has no compressed size pair, compression factor or CRC.
    /// </summary>
    public bzDataMedium bdmSourceMedium;
    public string sSourceFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    /// <summary>
    /// Set straight from the constructor argument, which may be null or empty, because the class
    /// does not inspect it.
    /// </summary>
    public string sPassword;
    public int lDiskNumber;
    /// <summary>
    /// A public, writable bool that the constructor only seeds with the caller's value. Nothing in
    /// this class reads it back, so any effect of changing it lies with whatever code holds the
    /// instance.
    /// </summary>
    public bool bSkipFile;

    /// <summary>
    /// Fifteen parameters map in order to fifteen fields. Several neighbouring parameters share a
    /// type (strings, the int pair, three DateTimes), so swapping two arguments at a call site
    /// still compiles and stores values in the wrong fields.
    /// </summary>
    public _IBrateRixEvents_ZippingFileEvent(string sFileName, bzDataMedium bdmSourceMedium, string sSourceFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, string sPassword, int lDiskNumber, bool bSkipFile)
		{
			this.sFileName = sFileName;
			this.bdmSourceMedium = bdmSourceMedium;
			this.sSourceFileName = sSourceFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.sPassword = sPassword;
			this.lDiskNumber = lDiskNumber;
			this.bSkipFile = bSkipFile;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_UnzippingFile event.
  /// </summary>
  public class _IBrateRixEvents_UnzippingFileEvent
  {
    public string sFileName;
    /// <summary>
    /// The destination medium and file name take the place of the zipping holder's source pair.
    /// This holder also adds the compressed size pair, the compression factor and the CRC.
    /// </summary>
    public bzDataMedium bdmDestinationMedium;
    public string sDestinationFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    /// <summary>
    /// The compressed size is a High/Low pair in the same form as the uncompressed pair above. Any
    /// ratio between the two sizes needs both pairs joined first, not just the Low fields compared.
    /// </summary>
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    public short nCompressionFactor;
    public int lCRC32;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public string sPassword;
    public int lDiskNumber;
    public bool bSkipFile;

    /// <summary>
    /// Takes the zipping arguments plus the compressed pair, factor and CRC in this exact
    /// positional order, and copies all nineteen into fields.
    /// </summary>
    public _IBrateRixEvents_UnzippingFileEvent(string sFileName, bzDataMedium bdmDestinationMedium, string sDestinationFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32,DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, string sPassword, int lDiskNumber, bool bSkipFile)
		{
			this.sFileName = sFileName;
			this.bdmDestinationMedium = bdmDestinationMedium;
			this.sDestinationFileName = sDestinationFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.sPassword = sPassword;
			this.lDiskNumber = lDiskNumber;
			this.bSkipFile = bSkipFile;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_DeletingFile event.
  /// </summary>
  public class _IBrateRixEvents_DeletingFileEvent
  {
    /// <summary>
    /// Holds the listing holder's entry fields without the disk number and adds a skip flag at the
    /// end.
    /// </summary>
    public string sFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    public short nCompressionFactor;
    public int lCRC32;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public bool bSkipFile;

    /// <summary>
    /// Fifteen arguments are copied in order. Because there is no disk number here, a call adapted
    /// from the listing holder must drop that argument.
    /// </summary>
    public _IBrateRixEvents_DeletingFileEvent(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, bool bSkipFile)
		{
			this.sFileName = sFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.bSkipFile = bSkipFile;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_TestingFile event.
  /// </summary>
  public class _IBrateRixEvents_TestingFileEvent
  {
    /// <summary>
    /// Holds the listing holder's fields plus a password, placed just before the disk number.
    /// </summary>
    public string sFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    public short nCompressionFactor;
    public int lCRC32;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public string sPassword;
    public int lDiskNumber;

    /// <summary>
    /// Sixteen arguments are copied unchanged. The password string sits between the encryption
    /// method and the disk number, so it can be confused with the other string arguments at a call
    /// site.
    /// </summary>
    public _IBrateRixEvents_TestingFileEvent(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, string sPassword, int lDiskNumber)
		{
			this.sFileName = sFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.sPassword = sPassword;
			this.lDiskNumber = lDiskNumber;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_RepairingFile event.
  /// </summary>
  public class _IBrateRixEvents_RepairingFileEvent
  {
    /// <summary>
    /// Same fields, types and order as the listing holder, so the two constructors accept identical
    /// argument lists. They are still distinct types and do not convert into each other.
    /// </summary>
    public string sFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    public short nCompressionFactor;
    public int lCRC32;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public int lDiskNumber;

    /// <summary>
    /// One assignment per field. An argument left out of this body would leave its field at the
    /// type's default.
    /// </summary>
    public _IBrateRixEvents_RepairingFileEvent(string sFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber)
		{
			this.sFileName = sFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.lDiskNumber = lDiskNumber;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_SkippingFile event.
  /// </summary>
  public class _IBrateRixEvents_SkippingFileEvent
  {
    public string sFileName;
    /// <summary>
    /// An external medium and file name take the place of the unzipping holder's destination pair,
    /// and a reason code takes the place of its password and skip flag.
    /// </summary>
    public bzDataMedium bdmExternalMedium;
    public string sExternalFileName;
    public string sComment;
    public bzCompressionMethod bcmCompressionMethod;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public int lCompressedSizeHigh;
    public int lCompressedSizeLow;
    public short nCompressionFactor;
    public int lCRC32;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    public bzEncryptionMethod bemEncryptionMethod;
    public int lDiskNumber;
    /// <summary>
    /// The last field and the last constructor parameter. It is stored as given, with no check that
    /// it names a defined member.
    /// </summary>
    public bzSkippingReason bsrSkippingReason;

    /// <summary>
    /// Eighteen arguments are copied in order, from the name through to the reason code.
    /// </summary>
    public _IBrateRixEvents_SkippingFileEvent(string sFileName, bzDataMedium bdmExternalMedium, string sExternalFileName, string sComment, bzCompressionMethod bcmCompressionMethod, int lUncompressedSizeHigh, int lUncompressedSizeLow, int lCompressedSizeHigh, int lCompressedSizeLow, short nCompressionFactor, int lCRC32, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bzEncryptionMethod bemEncryptionMethod, int lDiskNumber, bzSkippingReason bsrSkippingReason)
		{
			this.sFileName = sFileName;
			this.bdmExternalMedium = bdmExternalMedium;
			this.sExternalFileName = sExternalFileName;
			this.sComment = sComment;
			this.bcmCompressionMethod = bcmCompressionMethod;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.lCompressedSizeHigh = lCompressedSizeHigh;
			this.lCompressedSizeLow = lCompressedSizeLow;
			this.nCompressionFactor = nCompressionFactor;
			this.lCRC32 = lCRC32;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bemEncryptionMethod = bemEncryptionMethod;
			this.lDiskNumber = lDiskNumber;
			this.bsrSkippingReason = bsrSkippingReason;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ReplacingFile event.
  /// </summary>
  public class _IBrateRixEvents_ReplacingFileEvent
  {
    public string sFileName;
    public string sComment;
    /// <summary>
    /// Holds two sets of file data side by side: these unprefixed fields and the Orig-prefixed
    /// ones, each with its own size pair, three timestamps and attributes. No compression or
    /// encryption data is carried.
    /// </summary>
    public int lSizeHigh;
    public int lSizeLow;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    /// <summary>
    /// This Orig pair is kept separate from lSizeHigh/lSizeLow, and the class does no comparison
    /// between the two sets.
    /// </summary>
    public int lOrigSizeHigh;
    public int lOrigSizeLow;
    public DateTime dtOrigLastModified;
    public DateTime dtOrigLastAccessed;
    public DateTime dtOrigCreated;
    public bzFileAttributes bfaOrigAttributes;
    /// <summary>
    /// A writable decision flag seeded from the constructor, which nothing in this class reads.
    /// </summary>
    public bool bReplaceFile;

    /// <summary>
    /// Parameters come block by block: name and comment, the first set, the Orig set, then the
    /// flag. Mixing up the two DateTime triples compiles without complaint.
    /// </summary>
    public _IBrateRixEvents_ReplacingFileEvent(string sFileName, string sComment, int lSizeHigh, int lSizeLow, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, int lOrigSizeHigh, int lOrigSizeLow, DateTime dtOrigLastModified, DateTime dtOrigLastAccessed, DateTime dtOrigCreated, bzFileAttributes bfaOrigAttributes, bool bReplaceFile)
		{
			this.sFileName = sFileName;
			this.sComment = sComment;
			this.lSizeHigh = lSizeHigh;
			this.lSizeLow = lSizeLow;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.lOrigSizeHigh = lOrigSizeHigh;
			this.lOrigSizeLow = lOrigSizeLow;
			this.dtOrigLastModified = dtOrigLastModified;
			this.dtOrigLastAccessed = dtOrigLastAccessed;
			this.dtOrigCreated = dtOrigCreated;
			this.bfaOrigAttributes = bfaOrigAttributes;
			this.bReplaceFile = bReplaceFile;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_FileProgress event.
  /// </summary>
  public class _IBrateRixEvents_FileProgressEvent
  {
    /// <summary>
    /// Progress is reported at two levels: pairs prefixed lFile for the current entry and pairs
    /// prefixed lOperation for the whole run, each level with its own short percentage.
    /// </summary>
    public string sFileName;
    public int lFileUncompressedSizeHigh;
    public int lFileUncompressedSizeLow;
    public int lFileCompressedSizeHigh;
    public int lFileCompressedSizeLow;
    public int lFileProcessedBytesHigh;
    public int lFileProcessedBytesLow;
    /// <summary>
    /// The percentage is passed in rather than computed from the byte pairs, so it need not agree
    /// with them. With no check, values outside 0 to 100 are kept as given.
    /// </summary>
    public short nFilePercentage;
    public int lOperationProcessedBytesHigh;
    public int lOperationProcessedBytesLow;
    /// <summary>
    /// Skipped bytes form a pair separate from processed bytes. The class neither adds them
    /// together nor subtracts them from the total.
    /// </summary>
    public int lOperationSkippedBytesHigh;
    public int lOperationSkippedBytesLow;
    public int lOperationTotalBytesHigh;
    public int lOperationTotalBytesLow;
    public short nOperationPercentage;
    /// <summary>
    /// The only unpaired byte count in this holder. As a single int it cannot exceed 2147483647,
    /// unlike the High/Low totals.
    /// </summary>
    public int lNewProcessedBytes;

    /// <summary>
    /// Sixteen arguments are copied in order. Long runs of adjacent int parameters mean a
    /// transposed pair at a call site goes unnoticed by the compiler.
    /// </summary>
    public _IBrateRixEvents_FileProgressEvent(string sFileName, int lFileUncompressedSizeHigh, int lFileUncompressedSizeLow, int lFileCompressedSizeHigh, int lFileCompressedSizeLow, int lFileProcessedBytesHigh, int lFileProcessedBytesLow, short nFilePercentage, int lOperationProcessedBytesHigh, int lOperationProcessedBytesLow, int lOperationSkippedBytesHigh, int lOperationSkippedBytesLow, int lOperationTotalBytesHigh, int lOperationTotalBytesLow, short nOperationPercentage, int lNewProcessedBytes)
		{
			this.sFileName = sFileName;
			this.lFileUncompressedSizeHigh = lFileUncompressedSizeHigh;
			this.lFileUncompressedSizeLow = lFileUncompressedSizeLow;
			this.lFileCompressedSizeHigh = lFileCompressedSizeHigh;
			this.lFileCompressedSizeLow = lFileCompressedSizeLow;
			this.lFileProcessedBytesHigh = lFileProcessedBytesHigh;
			this.lFileProcessedBytesLow = lFileProcessedBytesLow;
			this.nFilePercentage = nFilePercentage;
			this.lOperationProcessedBytesHigh = lOperationProcessedBytesHigh;
			this.lOperationProcessedBytesLow = lOperationProcessedBytesLow;
			this.lOperationSkippedBytesHigh = lOperationSkippedBytesHigh;
			this.lOperationSkippedBytesLow = lOperationSkippedBytesLow;
			this.lOperationTotalBytesHigh = lOperationTotalBytesHigh;
			this.lOperationTotalBytesLow = lOperationTotalBytesLow;
			this.nOperationPercentage = nOperationPercentage;
			this.lNewProcessedBytes = lNewProcessedBytes;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_IncorrectPassword event.
  /// </summary>
  public class _IBrateRixEvents_IncorrectPasswordEvent
  {
    /// <summary>
    /// A file name, the password text and a cancel flag, each stored exactly as passed.
    /// </summary>
    public string sFileName;
    public string sPassword;
    public bool bCancel;

    public _IBrateRixEvents_IncorrectPasswordEvent(string sFileName, string sPassword, bool bCancel)
		{
			this.sFileName = sFileName;
			this.sPassword = sPassword;
			this.bCancel = bCancel;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_Warning event.
  /// </summary>
  public class _IBrateRixEvents_WarningEvent
  {
    public string sFileName;
    /// <summary>
    /// The enum code is stored unchecked. An undefined numeric value still lands in the field, and
    /// ToString on it then gives the number rather than a name.
    /// </summary>
    public bzWarning bwrWarningCode;

    public _IBrateRixEvents_WarningEvent(string sFileName, bzWarning bwrWarningCode)
		{
			this.sFileName = sFileName;
			this.bwrWarningCode = bwrWarningCode;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_RetrievingMemoryFile event.
  /// </summary>
  public class _IBrateRixEvents_RetrievingMemoryFileEvent
  {
    /// <summary>
    /// Carries only the uncompressed size pair, timestamps and attributes, with no compression
    /// data, plus a provided flag.
    /// </summary>
    public string sFileName;
    public int lUncompressedSizeHigh;
    public int lUncompressedSizeLow;
    public DateTime dtLastModified;
    public DateTime dtLastAccessed;
    public DateTime dtCreated;
    public bzFileAttributes bfaAttributes;
    /// <summary>
    /// A public bool seeded from the caller. The constructor does not tie it to any of the other
    /// fields.
    /// </summary>
    public bool bFileProvided;

    public _IBrateRixEvents_RetrievingMemoryFileEvent(string sFileName, int lUncompressedSizeHigh, int lUncompressedSizeLow, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, bzFileAttributes bfaAttributes, bool bFileProvided)
		{
			this.sFileName = sFileName;
			this.lUncompressedSizeHigh = lUncompressedSizeHigh;
			this.lUncompressedSizeLow = lUncompressedSizeLow;
			this.dtLastModified = dtLastModified;
			this.dtLastAccessed = dtLastAccessed;
			this.dtCreated = dtCreated;
			this.bfaAttributes = bfaAttributes;
			this.bFileProvided = bFileProvided;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_RetrievingBuffer event.
  /// </summary>
  public class _IBrateRixEvents_RetrievingBufferEvent
  {
    public string sFileName;
    /// <summary>
    /// The part number is a plain int, with no check on its sign or sequence.
    /// </summary>
    public int lFilePart;
    /// <summary>
    /// Typed as object, so it can hold any value, including null. The constructor stores the
    /// reference it receives, so the caller and this holder share one object rather than separate
    /// copies.
    /// </summary>
    public object vaData;
    public bool bEndOfData;

    public _IBrateRixEvents_RetrievingBufferEvent(string sFileName, int lFilePart, object vaData, bool bEndOfData)
		{
			this.sFileName = sFileName;
			this.lFilePart = lFilePart;
			this.vaData = vaData;
			this.bEndOfData = bEndOfData;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ReturningBuffer event.
  /// </summary>
  public class _IBrateRixEvents_ReturningBufferEvent
  {
    /// <summary>
    /// Same four fields, types and order as the retrieving buffer holder. The two are separate
    /// types, so a handler for one cannot take the other.
    /// </summary>
    public string sFileName;
    public int lFilePart;
    /// <summary>
    /// As in the retrieving holder, the data reference is shared rather than copied, so a change
    /// made through it is seen by every holder of that reference.
    /// </summary>
    public object vaData;
    public bool bEndOfData;

    public _IBrateRixEvents_ReturningBufferEvent(string sFileName, int lFilePart, object vaData, bool bEndOfData)
		{
			this.sFileName = sFileName;
			this.lFilePart = lFilePart;
			this.vaData = vaData;
			this.bEndOfData = bEndOfData;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ReadingContentsTable event.
  /// </summary>
  public class _IBrateRixEvents_ReadingContentsTableEvent
  {
    /// <summary>
    /// Both counts are single ints, and the percentage is supplied separately. Nothing here divides
    /// lFilesRead by lFilesTotal, so a zero total raises no error in this class.
    /// </summary>
    public int lFilesRead;
    public int lFilesTotal;
    public short nFilesPercentage;

    public _IBrateRixEvents_ReadingContentsTableEvent(int lFilesRead, int lFilesTotal, short nFilesPercentage)
		{
			this.lFilesRead = lFilesRead;
			this.lFilesTotal = lFilesTotal;
			this.nFilesPercentage = nFilesPercentage;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_WritingContentsTable event.
  /// </summary>
  public class _IBrateRixEvents_WritingContentsTableEvent
  {
    /// <summary>
    /// Same shape as the reading holder, with lFilesWritten in place of lFilesRead.
    /// </summary>
    public int lFilesWritten;
    public int lFilesTotal;
    public short nFilesPercentage;

    public _IBrateRixEvents_WritingContentsTableEvent(int lFilesWritten, int lFilesTotal, short nFilesPercentage)
		{
			this.lFilesWritten = lFilesWritten;
			this.lFilesTotal = lFilesTotal;
			this.nFilesPercentage = nFilesPercentage;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_ProvideDisk event.
  /// </summary>
  public class _IBrateRixEvents_ProvideDiskEvent
  {
    /// <summary>
    /// The disk number comes first here, ahead of the name and path strings, whereas the entry
    /// holders place it near the end.
    /// </summary>
    public int lDiskNumber;
    public string sFileName;
    public string sFilePath;
    /// <summary>
    /// A flag seeded from the constructor argument, which the class does not check against the name
    /// or path.
    /// </summary>
    public bool bDiskProvided;

    public _IBrateRixEvents_ProvideDiskEvent(int lDiskNumber, string sFileName, string sFilePath, bool bDiskProvided)
		{
			this.lDiskNumber = lDiskNumber;
			this.sFileName = sFileName;
			this.sFilePath = sFilePath;
			this.bDiskProvided = bDiskProvided;
		}
  }

  /// <summary>
  /// Wrapper class for the _IBrateRixEvents_OperationCompleted event.
  /// </summary>
  public class _IBrateRixEvents_OperationCompletedEvent
  {
    /// <summary>
    /// Three file counts as single ints, followed by four byte totals as High/Low pairs: total,
    /// processed, skipped and output.
    /// </summary>
    public int lTotalFiles;
    public int lProcessedFiles;
    public int lSkippedFiles;
    public int lTotalBytesHigh;
    public int lTotalBytesLow;
    public int lProcessedBytesHigh;
    public int lProcessedBytesLow;
    public int lSkippedBytesHigh;
    public int lSkippedBytesLow;
    public int lOutputBytesHigh;
    public int lOutputBytesLow;
    /// <summary>
    /// Passed in alongside the byte pairs rather than derived from them here, so it need not match
    /// output bytes against processed bytes.
    /// </summary>
    public short nCompressionFactor;
    /// <summary>
    /// The result code is stored last and unchecked, like the other enum fields in these holders.
    /// </summary>
    public bzError beResult;

    /// <summary>
    /// Thirteen arguments are copied in order. The eight byte-pair ints are consecutive, so their
    /// order at the call site alone decides which total lands in which field.
    /// </summary>
    public _IBrateRixEvents_OperationCompletedEvent(int lTotalFiles, int lProcessedFiles, int lSkippedFiles, int lTotalBytesHigh, int lTotalBytesLow, int lProcessedBytesHigh, int lProcessedBytesLow, int lSkippedBytesHigh, int lSkippedBytesLow, int lOutputBytesHigh, int lOutputBytesLow, short nCompressionFactor, bzError beResult)
		{
			this.lTotalFiles = lTotalFiles;
			this.lProcessedFiles = lProcessedFiles;
			this.lSkippedFiles = lSkippedFiles;
			this.lTotalBytesHigh = lTotalBytesHigh;
			this.lTotalBytesLow = lTotalBytesLow;
			this.lProcessedBytesHigh = lProcessedBytesHigh;
			this.lProcessedBytesLow = lProcessedBytesLow;
			this.lSkippedBytesHigh = lSkippedBytesHigh;
			this.lSkippedBytesLow = lSkippedBytesLow;
			this.lOutputBytesHigh = lOutputBytesHigh;
			this.lOutputBytesLow = lOutputBytesLow;
			this.nCompressionFactor = nCompressionFactor;
			this.beResult = beResult;
		}
  }

}

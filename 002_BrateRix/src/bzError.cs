/*
 * Result codes grouped by numeric range: 0 to 3, then the 100s for the zip file, the 150s for the
 * temp file, the 200s for sfx, then 300, the 800s and the 900s.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("B5496C59-4B46-4B1A-9A26-5888FAD79B4A")]
	public enum bzError
	{
		berrSuccess = 0,
		berrWarnings = 1,
		berrFilesSkipped = 2,
		berrOperationStarted = 3,
		/// <summary>
		/// Members after an explicit value count up from it, so berrEmptyZipFile is 101 and
		/// berrReplaceZipFile is 107.
		/// </summary>
		berrNoZipFile = 100,
		berrEmptyZipFile,
		berrInvalidZipStructure,
		berrEndOfZipFile,
		berrOpenZipFile,
		berrReadZipFile,
		berrWriteZipFile,
		berrReplaceZipFile,
		berrOpenTempFile = 150,
		berrReadTempFile,
		berrWriteTempFile,
		berrMoveTempFile,
		berrNoSfxFile = 200,
		berrOpenSfxFile,
		berrReadSfxFile,
		berrWriteSfxFile,
		berrSfxStubExtraction,
		berrFileNameConflict,
		berrNothingToProcess = 300,
		berrUserAbort = 800,
		berrDiskNotProvided = 802,
		berrUpdateSplitZip,
		berrInvalidSplitSize,
		berrInsufficientMemory = 900,
		berrMultipartNotLicensed = 982,
		/// <summary>
		/// This member is listed after 982 but set to 980, so berrSFXNotLicensed becomes 981.
		/// </summary>
		berrControlNotLicensed = 980,
		berrSFXNotLicensed,
		berrInternal = 999,
	}
}

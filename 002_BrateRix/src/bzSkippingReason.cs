/*
 * Skipping reasons passed to the skipping delegate; the values 800 and 317 also appear in bzError
 * and bzWarning.
 */
using System;
using System.Runtime.InteropServices;

namespace BrateRix
{
	[Guid("584A8163-C786-4F46-803B-BCB6C016E199")]
	public enum bzSkippingReason
	{
		/// <summary>
		/// FHidden marks this member as hidden in the exported type library.
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		bsrNone = 0,
		bsrOpenFile = 300,
		bsrReadFile = 301,
		bsrWriteFile = 302,
		bsrZipOpenedFile = 304,
		bsrFileTooLarge = 305,
		bsrUnsupportedCompressionMethod = 310,
		bsrIncorrectCrc = 311,
		bsrFolderWithSize = 312,
		bsrLocalHeaderData = 317,
		bsrCentralHeaderTooLarge = 318,
		bsrDuplicateFile = 319,
		bsrIncorrectPassword = 320,
		bsrUserCancel = 800,
		bsrUserReplace,
		bsrDiskNotProvided,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		bsrMemFilesNotLicensed = 980,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		bsrWinZipAESNotLicensed,
		/// <summary>
		/// Implicit counting continues from 981, which makes this member 982 and the next one 983.
		/// </summary>
		bsrZip64NotLicensed,
		bsrAdvancedCompressionNotLicensed,
	}
}

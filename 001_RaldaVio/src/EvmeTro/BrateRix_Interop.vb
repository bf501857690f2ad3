' Declares the numeric codes and native entry points used to work with BrateRix.dll. The
' enumerations name the values the library takes or reports: error and warning codes, reasons a
' file was skipped, the current operation, compression and encryption methods, file attribute bits
' and self-extractor settings. The module wraps the library's string objects. A Create call copies
' a managed string into a new native string and returns its handle, the Get and Convert calls read
' that string back, and BsDestroyString releases it, so each handle is created, read and then
' destroyed in that order.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Namespace EvmeTro

    Public Enum bzConversionType

        bctZipToSfx
        bctSfxToZip
    End Enum
    Public Enum bzDataMedium

        bdmDisk
        bdmMemory
        bdmMemoryStream
    End Enum

    Public Enum bzEncryptionMethod

        bemNone
        bemStandard
        bemWinZipAES
    End Enum

    ''' <summary>
    ''' Members without a value count on from the one above, so berrEmptyZipFile is 101,
    ''' berrOpenTempFile 150 and berrReadTempFile 151; berrSFXNotLicensed and
    ''' berrMultipartNotLicensed are 981 and 982.
    ''' </summary>
    Public Enum bzError

        berrSuccess
        berrWarnings
        berrFilesSkipped
        berrOperationStarted
        berrNoZipFile = 100
        berrEmptyZipFile
        berrInvalidZipStructure
        berrEndOfZipFile
        berrOpenZipFile
        berrReadZipFile
        berrWriteZipFile
        berrReplaceZipFile
        berrOpenTempFile = 150
        berrReadTempFile
        berrWriteTempFile
        berrMoveTempFile
        berrNoSfxFile = 200
        berrOpenSfxFile
        berrReadSfxFile
        berrWriteSfxFile
        berrSfxStubExtraction
        berrFileNameConflict
        berrNothingToProcess = 300
        berrUserAbort = 800
        berrDiskNotProvided = 802
        berrUpdateSplitZip = 803
        berrInvalidSplitSize = 804
        berrInsufficientMemory = 900
        berrControlNotLicensed = 980
        berrSFXNotLicensed
        berrMultipartNotLicensed
        berrInternal = 999
    End Enum

    ''' <summary>
    ''' Each value after bfaNone is a single bit, so values can be combined with Or and tested with
    ''' And; for example bfaReadOnly Or bfaHidden is 3.
    ''' </summary>
    Public Enum bzFileAttributes

        bfaNone = 0
        bfaReadOnly = 1

        bfaHidden = 2

        bfaSystem = 4

        bfaVolume = 8

        bfaFolder = 16

        bfaArchive = 32
        bfaNormal = 128
        bfaTemporary = 256
    End Enum
    Public Enum bzOperation

        boIdle
        boListing
        boZipping
        boUnzipping
        boDeleting
        boTesting
        boMoving
        boConverting
        boRepairing
        boGettingZipComment
        boSettingZipComment
    End Enum

    ''' <summary>
    ''' bsgUnzipOptions and bsgProgressBar count on to 1 and 2, so together with the explicit 4, 8
    ''' and 16 each option is one bit, and bsgAll at 65535 sets all sixteen low bits.
    ''' </summary>
    Public Enum bzSfxGui

        bsgNone
        bsgUnzipOptions
        bsgProgressBar
        bsgAboutBox = 4
        bsgPrompts = 8
        bsgResults = 16
        bsgAll = 65535
    End Enum
    Public Enum bzSfxMessages

        bsmStartup
        bsmAboutBox
    End Enum


    ''' <summary>
    ''' The members are not in numeric order, and the implicit ones follow the member above:
    ''' bsrReadFile is 301, bsrWriteFile 302, bsrIncorrectCrc 311 and bsrFolderWithSize 312. Several
    ''' numbers equal bzError or bzWarning codes, such as 800, 802, 980 and 317.
    ''' </summary>
    Public Enum bzSkippingReason

        bsrNone
        bsrOpenFile = 300
        bsrReadFile
        bsrWriteFile
        bsrFileTooLarge = 305
        bsrUnsupportedCompressionMethod = 310
        bsrIncorrectCrc
        bsrFolderWithSize
        bsrCentralHeaderTooLarge = 318

        bsrDuplicateFile = 319

        bsrIncorrectPassword = 320
        bsrZipOpenedFile = 304
        bsrDiskNotProvided = 802
        bsrUserCancel = 800

        bsrUserReplace = 801
        bsrMemFilesNotLicensed = 980
        bsrWinZipAESNotLicensed = 981
        bsrZip64NotLicensed = 982
        bsrAdvancedCompressionNotLicensed = 983
        bsrLocalHeaderData = 317
    End Enum

    Public Enum bzTimestamps

        btsNone
        btsFileTimes
        btsExtendedTimestamps
    End Enum

    Public Enum bzUnicodeMode

        bumStandard
        bumLegacy
    End Enum

    ''' <summary>
    ''' Runs from bvtError at 0 to bvtSfxExistingFileBehavior at 13, with one member for each other
    ''' enumeration declared in this namespace.
    ''' </summary>
    Public Enum bzValueType

        bvtError
        bvtWarning
        bvtSkippingReason
        bvtOperation
        bvtDataMedium
        bvtCompressionMethod
        bvtEncryptionMethod
        bvtFileAttribute
        bvtTimestampsType
        bvtConversionType
        bvtSfxMessages
        bvtUnicodeMode
        bvtSfxGui
        bvtSfxExistingFileBehavior
    End Enum

    Public Enum bzWarning

        bwrFileNotMatched = 300
        bwrRemoveFile = 305
        bwrInvalidMemoryData = 400

        bwrFileNameTooLong = 301

        bwrLocalHeaderData = 317
    End Enum

    Public Enum bzSfxExistingFileBehavior

        bseAsk
        bseSkip
        bseOverwrite
    End Enum
    ''' <summary>
    ''' The numbers from 0 to 98 are the ZIP format's method identifiers; bcmBest is negative, so it
    ''' cannot clash with any of them.
    ''' </summary>
    Public Enum bzCompressionMethod

        bcmStore = 0
        bcmDeflate = 8
        bcmDeflate64 = 9
        bcmBZip2 = 12
        bcmLZMA = 14

        bcmXZ = 95
        bcmJPEG = 96
        bcmWavPack = 97
        bcmPPMd = 98

        bcmBest = -1
    End Enum

    
    Public Module BrateRixString

#Region "BrateRixString"
        ''' <summary>
        ''' The marshaller passes a temporary UTF-16 copy of the string for the length of the call;
        ''' no CallingConvention is given, so the export must use the default Winapi convention.
        ''' </summary>
        <DllImport("BrateRix.dll", EntryPoint:="BsCreateStringFromLPWSTR")>
        Public Function BsCreateStringFromLPWSTR(<MarshalAs(UnmanagedType.LPWStr)> ByVal UnicodeString As String) As IntPtr
        End Function
        ''' <summary>
        ''' LPStr converts through the system ANSI code page, so characters outside that page do not
        ''' reach the native side unchanged.
        ''' </summary>
        <DllImport("BrateRix.dll", EntryPoint:="BsCreateStringFromLPSTR")>
        Public Function BsCreateStringFromLPSTR(<MarshalAs(UnmanagedType.LPStr)> ByVal AnsiString As String) As IntPtr
        End Function
        <DllImport("BrateRix.dll", EntryPoint:="BsCreateStringFromBSTR")>
        Public Function BsCreateStringFromBSTR(<MarshalAs(UnmanagedType.BStr)> ByVal BstrString As String) As IntPtr
        End Function
        ''' <summary>
        ''' Call this once for each handle returned by a Create function, and do not use the handle
        ''' again afterwards.
        ''' </summary>
        <DllImport("BrateRix.dll", EntryPoint:="BsDestroyString")>
        Public Sub BsDestroyString(ByVal StringPtr As IntPtr)
        End Sub
        ''' <summary>
        ''' A String return is copied into managed memory, and the marshaller then frees the native
        ''' buffer with CoTaskMemFree, or SysFreeString for BStr. The buffer of BsGetStringBuffer
        ''' belongs to the string until BsDestroyString, so it comes back as a pointer to read with
        ''' Marshal.PtrToStringUni.
        ''' </summary>
        <DllImport("BrateRix.dll", EntryPoint:="BsGetStringBuffer")>
        Public Function BsGetStringBuffer(ByVal StringPtr As IntPtr) As IntPtr
        End Function
        <DllImport("BrateRix.dll", EntryPoint:="BsConvertStringToLPWSTR")>
        Public Function BsConvertStringToLPWSTR(ByVal StringPtr As IntPtr) As <MarshalAs(UnmanagedType.LPWStr)> String
        End Function
        <DllImport("BrateRix.dll", EntryPoint:="BsConvertStringToLPSTR")>
        Public Function BsConvertStringToLPSTR(ByVal StringPtr As IntPtr) As <MarshalAs(UnmanagedType.LPStr)> String
        End Function
        <DllImport("BrateRix.dll", EntryPoint:="BsConvertStringToBSTR")>
        Public Function BsConvertStringToBSTR(ByVal StringPtr As IntPtr) As <MarshalAs(UnmanagedType.BStr)> String
        End Function
#End Region
    End Module

End Namespace

Namespace EvmeTro

''' <summary>
''' The .NET face of the BrateRix zip component. It creates the component by its ProgId, forwards
''' the settings and operations the examples use, and raises each component event as an EvmeTro
''' event with its BrateRix_*EventArgs. Sizes arrive as High and Low halves and are joined into
''' UInt64; what a handler writes to a writable args member goes back to the component.
''' </summary>
Public Class BrateRix

    ''' <summary>
    ''' The COM component itself. WithEvents lets the Handles clauses below receive its events, and
    ''' the operation methods call it directly.
    ''' </summary>
    Private WithEvents m_Component As Global.BrateRix.BrateRix
    ''' <summary>
    ''' The same component seen through the IBrateRix__0104 interface. Every setting property and
    ''' CurrentOperation reads and writes through this reference rather than through m_Component.
    ''' </summary>
    Private m_Properties As Global.BrateRix.IBrateRix__0104
    ''' <summary>
    ''' Built once in New, so Filters gives every caller the same wrapper over the component's
    ''' filter object, and filter settings stay in place between operations.
    ''' </summary>
    Private m_Filters As BrateRixFilters

    ''' <summary>
    ''' Each instance owns its own component, so forms holding separate BrateRix objects keep
    ''' separate settings, file lists and event streams.
    ''' </summary>
    Public Sub New()
        ' Creates the component late-bound by its ProgId. If it cannot be created, CreateObject
        ' throws and construction fails before the other fields are set.
        m_Component = CreateObject("BrateRix.BrateRix")
        ' No second object is made here: the assignment converts the component reference to the
        ' settings interface, so m_Component and m_Properties refer to one object.
        m_Properties = m_Component
        ' Must come after the line above, because the component's filter object is read through
        ' m_Properties. The wrapper keeps that reference and stores no filter values of its own.
        m_Filters = New BrateRixFilters(m_Properties.Filters)
    End Sub

    ''' <summary>
    ''' Each event is raised from the matching m_Component handler in the last region. For the
    ''' two-way events, the handler copies writable args members back to the component once
    ''' RaiseEvent returns.
    ''' </summary>
    Public Event ListingFile(ByVal sender As Object, ByVal e As BrateRix_ListingFileEventArgs)
    Public Event ReadingContentsTable(ByVal sender As Object, ByVal e As BrateRix_ReadingContentsTableEventArgs)
    Public Event ProvideDisk(ByVal sender As Object, ByVal e As BrateRix_ProvideDiskEventArgs)
    Public Event OperationCompleted(ByVal sender As Object, ByVal e As BrateRix_OperationCompletedEventArgs)
    Public Event UnzippingFile(ByVal sender As Object, ByVal e As BrateRix_UnzippingFileEventArgs)
    Public Event ReplacingFile(ByVal sender As Object, ByVal e As BrateRix_ReplacingFileEventArgs)
    Public Event IncorrectPassword(ByVal sender As Object, ByVal e As BrateRix_IncorrectPasswordEventArgs)
    Public Event FileProgress(ByVal sender As Object, ByVal e As BrateRix_FileProgressEventArgs)
    Public Event SkippingFile(ByVal sender As Object, ByVal e As BrateRix_SkippingFileEventArgs)
    Public Event Warning(ByVal sender As Object, ByVal e As BrateRix_WarningEventArgs)
    Public Event ReturningBuffer(ByVal sender As Object, ByVal e As BrateRix_ReturningBufferEventArgs)
    Public Event ZippingFile(ByVal sender As Object, ByVal e As BrateRix_ZippingFileEventArgs)
    Public Event RetrievingMemoryFile(ByVal sender As Object, ByVal e As BrateRix_RetrievingMemoryFileEventArgs)
    Public Event RetrievingBuffer(ByVal sender As Object, ByVal e As BrateRix_RetrievingBufferEventArgs)
    Public Event DeletingFile(ByVal sender As Object, ByVal e As BrateRix_DeletingFileEventArgs)
    Public Event RepairingFile(ByVal sender As Object, ByVal e As BrateRix_RepairingFileEventArgs)

#Region "Settings"
    ''' <summary>
    ''' Each setting in this region passes straight through to m_Properties with no storing or
    ''' checking here, so a value read back is whatever the component now holds.
    ''' </summary>
    Public Property ZipFileName() As String
        Get
            Return m_Properties.ZipFileName
        End Get
        Set(ByVal Value As String)
            m_Properties.ZipFileName = Value
        End Set
    End Property

    Public Property DestinationFolder() As String
        Get
            Return m_Properties.DestinationFolder
        End Get
        Set(ByVal Value As String)
            m_Properties.DestinationFolder = Value
        End Set
    End Property

    Public Property PreservePaths() As Boolean
        Get
            Return m_Properties.PreservePaths
        End Get
        Set(ByVal Value As Boolean)
            m_Properties.PreservePaths = Value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return m_Properties.Password
        End Get
        Set(ByVal Value As String)
            m_Properties.Password = Value
        End Set
    End Property

    Public Property SourceFolder() As String
        Get
            Return m_Properties.SourceFolder
        End Get
        Set(ByVal Value As String)
            m_Properties.SourceFolder = Value
        End Set
    End Property

    Public Property RecurseSubfolders() As Boolean
        Get
            Return m_Properties.RecurseSubfolders
        End Get
        Set(ByVal Value As Boolean)
            m_Properties.RecurseSubfolders = Value
        End Set
    End Property

    ''' <summary>
    ''' The enum value is passed through unchanged. DllZipForm fills it from its combo box via
    ''' StringToEncryptionMethod.
    ''' </summary>
    Public Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_Properties.EncryptionMethod
        End Get
        Set(ByVal Value As bzEncryptionMethod)
            m_Properties.EncryptionMethod = Value
        End Set
    End Property

    Public Property OutputFileName() As String
        Get
            Return m_Properties.OutputFileName
        End Get
        Set(ByVal Value As String)
            m_Properties.OutputFileName = Value
        End Set
    End Property

    Public Property SfxFileName() As String
        Get
            Return m_Properties.SfxFileName
        End Get
        Set(ByVal Value As String)
            m_Properties.SfxFileName = Value
        End Set
    End Property

    Public Property SfxDefaultDestinationFolder() As String
        Get
            Return m_Properties.SfxDefaultDestinationFolder
        End Get
        Set(ByVal Value As String)
            m_Properties.SfxDefaultDestinationFolder = Value
        End Set
    End Property

    ''' <summary>
    ''' The Index argument selects which message, and both get and set hand it to the component's
    ''' indexed property.
    ''' </summary>
    Public Property SfxMessages(ByVal Index As bzSfxMessages) As String
        Get
            Return m_Properties.SfxMessages(Index)
        End Get
        Set(ByVal Value As String)
            m_Properties.SfxMessages(Index) = Value
        End Set
    End Property

    Public Property SfxReadmeFile() As String
        Get
            Return m_Properties.SfxReadmeFile
        End Get
        Set(ByVal Value As String)
            m_Properties.SfxReadmeFile = Value
        End Set
    End Property

    Public Property SfxRunAfter() As String
        Get
            Return m_Properties.SfxRunAfter
        End Get
        Set(ByVal Value As String)
            m_Properties.SfxRunAfter = Value
        End Set
    End Property

    Public Property SfxRequireAdmin() As Boolean
        Get
            Return m_Properties.SfxRequireAdmin
        End Get
        Set(ByVal Value As Boolean)
            m_Properties.SfxRequireAdmin = Value
        End Set
    End Property

    ''' <summary>
    ''' The component keeps the size as two Integer properties: SplitSize holds the low half and
    ''' SplitSizeHigh the upper 32 bits. For example, 5368709120 is High 1 with a low half of
    ''' 1073741824.
    ''' </summary>
    Public Property SplitSize() As ULong
        Get
            ' The arguments go high half first, then the low half stored in SplitSize.
            Return RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(m_Properties.SplitSizeHigh, m_Properties.SplitSize)
        End Get
        Set(ByVal Value As ULong)
            ' Splits Value into the same pair the getter joins. Any value below 4294967296 has a
            ' High half of 0.
            RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(Value, m_Properties.SplitSizeHigh, m_Properties.SplitSize)
        End Set
    End Property

    ''' <summary>
    ''' Returns the component's own list; the wrapper keeps none. The forms Clear it and Add one
    ''' mask per line before each operation.
    ''' </summary>
    Public ReadOnly Property FilesToProcess() As Global.BrateRix.BrateRixList
        Get
            Return m_Properties.FilesToProcess
        End Get
    End Property

    ''' <summary>
    ''' The forms only ever clear this list before an operation and add nothing to it.
    ''' </summary>
    Public ReadOnly Property FilesToExclude() As Global.BrateRix.BrateRixList
        Get
            Return m_Properties.FilesToExclude
        End Get
    End Property

    ''' <summary>
    ''' Always the wrapper built in New. It is never Nothing once construction has succeeded.
    ''' </summary>
    Public ReadOnly Property Filters() As BrateRixFilters
        Get
            Return m_Filters
        End Get
    End Property

    ''' <summary>
    ''' The forms set this to True from FormClosing when CurrentOperation is not boIdle.
    ''' </summary>
    Public Property Abort() As Boolean
        Get
            Return m_Properties.Abort
        End Get
        Set(ByVal Value As Boolean)
            m_Properties.Abort = Value
        End Set
    End Property

    ''' <summary>
    ''' The forms compare this with boIdle to tell whether an operation is under way.
    ''' </summary>
    Public ReadOnly Property CurrentOperation() As bzOperation
        Get
            Return m_Properties.CurrentOperation
        End Get
    End Property
#End Region

#Region "Operations"
    ''' <summary>
    ''' Each operation method returns the component's bzError unchanged, and the forms test it
    ''' against berrSuccess. Per-file details reach callers through the events instead of the return
    ''' value.
    ''' </summary>
    Public Function List() As bzError
        Return m_Component.List()
    End Function

    Public Function Unzip() As bzError
        Return m_Component.Unzip()
    End Function

    Public Function Zip() As bzError
        Return m_Component.Zip()
    End Function

    Public Function Delete() As bzError
        Return m_Component.Delete()
    End Function

    Public Function RepairZip() As bzError
        Return m_Component.RepairZip()
    End Function

    ''' <summary>
    ''' ConversionType is passed on without any check here.
    ''' </summary>
    Public Function Convert(ByVal ConversionType As bzConversionType) As bzError
        Return m_Component.Convert(ConversionType)
    End Function

    ''' <summary>
    ''' Shared, so a form can describe a value without an instance; a component is created for
    ''' the lookup.
    ''' </summary>
    Public Shared Function GetDescription(ByVal ValueType As bzValueType, ByVal Value As UInteger) As String
        ' A fresh component is made for every lookup and then dropped, so each description costs
        ' one component creation. If the ProgId cannot be created, the call throws.
        Dim Component As Global.BrateRix.IBrateRix = CreateObject("BrateRix.BrateRix")
        ' CInt narrows the unsigned value to the component's Integer parameter. With VB's default
        ' overflow checks, a Value above 2147483647 raises OverflowException rather than arriving
        ' as a negative number.
        Return Component.GetDescription(ValueType, CInt(Value))
    End Function
#End Region

#Region "Component events"
    Private Sub m_Component_ListingFile(ByVal sFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByVal lDiskNumber As Integer) Handles m_Component.ListingFile
        ' Each High/Low pair becomes one UInt64. lCRC32 And &HFFFFFFFFL widens the CRC to Long and
        ' keeps its low 32 bits, so a CRC of -1 becomes 4294967295 and CUInt cannot overflow.
        ' Every parameter is ByVal, so this event only reports.
        RaiseEvent ListingFile(Me, New BrateRix_ListingFileEventArgs(sFileName, sComment, bcmCompressionMethod, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lCompressedSizeHigh, lCompressedSizeLow), nCompressionFactor, CUInt(lCRC32 And &HFFFFFFFFL), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, CUInt(lDiskNumber)))
    End Sub

    ''' <summary>
    ''' The two counts go through CUInt, and the percentage Short is passed on as received.
    ''' </summary>
    Private Sub m_Component_ReadingContentsTable(ByVal lFilesRead As Integer, ByVal lFilesTotal As Integer, ByVal nFilesPercentage As Short) Handles m_Component.ReadingContentsTable
        RaiseEvent ReadingContentsTable(Me, New BrateRix_ReadingContentsTableEventArgs(CUInt(lFilesRead), CUInt(lFilesTotal), nFilesPercentage))
    End Sub

    ''' <summary>
    ''' A two-way event: the handler can give a file path and say whether the disk was provided.
    ''' </summary>
    Private Sub m_Component_ProvideDisk(ByVal lDiskNumber As Integer, ByVal sFileName As String, ByRef sFilePath As String, ByRef bDiskProvided As Boolean) Handles m_Component.ProvideDisk
        ' The args start from the component's current values, so a handler that changes nothing
        ' sends the same values back.
        Dim e As New BrateRix_ProvideDiskEventArgs(CUInt(lDiskNumber), sFileName, sFilePath, bDiskProvided)
        RaiseEvent ProvideDisk(Me, e)
        ' The copy-back must follow RaiseEvent, which returns only after every handler has run.
        ' Reading the args earlier would return the original values.
        sFilePath = e.FilePath
        bDiskProvided = e.DiskProvided
    End Sub

    ''' <summary>
    ''' Four byte totals arrive as High/Low pairs and become UInt64 values, while the file counts go
    ''' through CUInt. The result code is forwarded in the args. Nothing is ByRef, so handlers
    ''' cannot answer.
    ''' </summary>
    Private Sub m_Component_OperationCompleted(ByVal lTotalFiles As Integer, ByVal lProcessedFiles As Integer, ByVal lSkippedFiles As Integer, ByVal lTotalBytesHigh As Integer, ByVal lTotalBytesLow As Integer, ByVal lProcessedBytesHigh As Integer, ByVal lProcessedBytesLow As Integer, ByVal lSkippedBytesHigh As Integer, ByVal lSkippedBytesLow As Integer, ByVal lOutputBytesHigh As Integer, ByVal lOutputBytesLow As Integer, ByVal nCompressionFactor As Short, ByVal beResult As Global.BrateRix.bzError) Handles m_Component.OperationCompleted
        RaiseEvent OperationCompleted(Me, New BrateRix_OperationCompletedEventArgs(CUInt(lTotalFiles), CUInt(lProcessedFiles), CUInt(lSkippedFiles), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lTotalBytesHigh, lTotalBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lProcessedBytesHigh, lProcessedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lSkippedBytesHigh, lSkippedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOutputBytesHigh, lOutputBytesLow), nCompressionFactor, beResult))
    End Sub
    ''' <summary>
    ''' The component offers many ByRef values here, but the args carry only the entry name and the
    ''' destination medium.
    ''' </summary>
    Private Sub m_Component_UnzippingFile(ByVal sFileName As String, ByRef bdmDestinationMedium As Global.BrateRix.bzDataMedium, ByRef sDestinationFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByRef dtLastModified As Date, ByRef dtLastAccessed As Date, ByRef dtCreated As Date, ByRef bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByRef sPassword As String, ByVal lDiskNumber As Integer, ByRef bSkipFile As Boolean) Handles m_Component.UnzippingFile
        Dim e As New BrateRix_UnzippingFileEventArgs(sFileName, bdmDestinationMedium)
        RaiseEvent UnzippingFile(Me, e)
        ' Only the medium goes back. Destination name, dates, attributes, password and skip flag
        ' stay exactly as the component passed them, because no handler can reach them.
        bdmDestinationMedium = e.DestinationMedium
    End Sub

    ''' <summary>
    ''' The incoming size and the existing file's size are each joined from a High/Low pair, and the
    ''' incoming bReplaceFile seeds the args.
    ''' </summary>
    Private Sub m_Component_ReplacingFile(ByVal sFileName As String, ByVal sComment As String, ByVal lSizeHigh As Integer, ByVal lSizeLow As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal lOrigSizeHigh As Integer, ByVal lOrigSizeLow As Integer, ByVal dtOrigLastModified As Date, ByVal dtOrigLastAccessed As Date, ByVal dtOrigCreated As Date, ByVal bfaOrigAttributes As Global.BrateRix.bzFileAttributes, ByRef bReplaceFile As Boolean) Handles m_Component.ReplacingFile
        Dim e As New BrateRix_ReplacingFileEventArgs(sFileName, sComment, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lSizeHigh, lSizeLow), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOrigSizeHigh, lOrigSizeLow), dtOrigLastModified, dtOrigLastAccessed, dtOrigCreated, bfaOrigAttributes, bReplaceFile)
        RaiseEvent ReplacingFile(Me, e)
        ' The handlers' decision returns through the ByRef flag after all of them have run.
        bReplaceFile = e.ReplaceFile
    End Sub

    ''' <summary>
    ''' Both the password and the cancel flag round-trip, so a handler can offer another password or
    ''' give up. Untouched args return the component's own values.
    ''' </summary>
    Private Sub m_Component_IncorrectPassword(ByVal sFileName As String, ByRef sPassword As String, ByRef bCancel As Boolean) Handles m_Component.IncorrectPassword
        Dim e As New BrateRix_IncorrectPasswordEventArgs(sFileName, sPassword, bCancel)
        RaiseEvent IncorrectPassword(Me, e)
        sPassword = e.Password
        bCancel = e.Cancel
    End Sub

    ''' <summary>
    ''' A report-only event: seven High/Low pairs are joined into UInt64 values, and both
    ''' percentages pass through.
    ''' </summary>
    Private Sub m_Component_FileProgress(ByVal sFileName As String, ByVal lFileUncompressedSizeHigh As Integer, ByVal lFileUncompressedSizeLow As Integer, ByVal lFileCompressedSizeHigh As Integer, ByVal lFileCompressedSizeLow As Integer, ByVal lFileProcessedBytesHigh As Integer, ByVal lFileProcessedBytesLow As Integer, ByVal nFilePercentage As Short, ByVal lOperationProcessedBytesHigh As Integer, ByVal lOperationProcessedBytesLow As Integer, ByVal lOperationSkippedBytesHigh As Integer, ByVal lOperationSkippedBytesLow As Integer, ByVal lOperationTotalBytesHigh As Integer, ByVal lOperationTotalBytesLow As Integer, ByVal nOperationPercentage As Short, ByVal lNewProcessedBytes As Integer) Handles m_Component.FileProgress
        ' lNewProcessedBytes is masked to 32 bits like the CRC, so a negative Integer maps into
        ' 2147483648 to 4294967295 instead of overflowing CUInt.
        RaiseEvent FileProgress(Me, New BrateRix_FileProgressEventArgs(sFileName, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lFileUncompressedSizeHigh, lFileUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lFileCompressedSizeHigh, lFileCompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lFileProcessedBytesHigh, lFileProcessedBytesLow), nFilePercentage, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOperationProcessedBytesHigh, lOperationProcessedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOperationSkippedBytesHigh, lOperationSkippedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOperationTotalBytesHigh, lOperationTotalBytesLow), nOperationPercentage, CUInt(lNewProcessedBytes And &HFFFFFFFFL)))
    End Sub

    ''' <summary>
    ''' A report-only event with the same conversions as ListingFile. The skipping reason is
    ''' forwarded so a handler can describe it with GetDescription, as the forms do.
    ''' </summary>
    Private Sub m_Component_SkippingFile(ByVal sFileName As String, ByVal bdmExternalMedium As Global.BrateRix.bzDataMedium, ByVal sExternalFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByVal lDiskNumber As Integer, ByVal bsrSkippingReason As Global.BrateRix.bzSkippingReason) Handles m_Component.SkippingFile
        RaiseEvent SkippingFile(Me, New BrateRix_SkippingFileEventArgs(sFileName, bdmExternalMedium, sExternalFileName, sComment, bcmCompressionMethod, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lCompressedSizeHigh, lCompressedSizeLow), nCompressionFactor, CUInt(lCRC32 And &HFFFFFFFFL), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, CUInt(lDiskNumber), bsrSkippingReason))
    End Sub

    ''' <summary>
    ''' The warning code is forwarded unchanged for GetDescription to turn into text.
    ''' </summary>
    Private Sub m_Component_Warning(ByVal sFileName As String, ByVal bwrWarningCode As Global.BrateRix.bzWarning) Handles m_Component.Warning
        RaiseEvent Warning(Me, New BrateRix_WarningEventArgs(sFileName, bwrWarningCode))
    End Sub

    Private Sub m_Component_ReturningBuffer(ByVal sFileName As String, ByVal lFilePart As Integer, ByRef vaData As Object, ByVal bEndOfData As Boolean) Handles m_Component.ReturningBuffer
        ' vaData is ByRef on the component's side but is not read back after RaiseEvent, so
        ' handlers receive each data part and cannot replace it.
        RaiseEvent ReturningBuffer(Me, New BrateRix_ReturningBufferEventArgs(sFileName, CUInt(lFilePart), vaData, bEndOfData))
    End Sub
    Private Sub m_Component_ZippingFile(ByRef sFileName As String, ByVal bdmSourceMedium As Global.BrateRix.bzDataMedium, ByVal sSourceFileName As String, ByRef sComment As String, ByRef bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByRef dtLastModified As Date, ByRef dtLastAccessed As Date, ByRef dtCreated As Date, ByRef bfaAttributes As Global.BrateRix.bzFileAttributes, ByRef bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByRef sPassword As String, ByVal lDiskNumber As Integer, ByRef bSkipFile As Boolean) Handles m_Component.ZippingFile
        ' Almost every parameter is ByRef, yet the args get only the name and nothing is copied
        ' back. A handler therefore cannot change any of these values for the component.
        RaiseEvent ZippingFile(Me, New BrateRix_ZippingFileEventArgs(sFileName))
    End Sub

    ''' <summary>
    ''' Every ByRef value round-trips: the args start from the component's values, and each one is
    ''' written back after the handlers run, so a handler describes the memory file it supplies.
    ''' </summary>
    Private Sub m_Component_RetrievingMemoryFile(ByRef sFileName As String, ByRef lUncompressedSizeHigh As Integer, ByRef lUncompressedSizeLow As Integer, ByRef dtLastModified As Date, ByRef dtLastAccessed As Date, ByRef dtCreated As Date, ByRef bfaAttributes As Global.BrateRix.bzFileAttributes, ByRef bFileProvided As Boolean) Handles m_Component.RetrievingMemoryFile
        Dim e As New BrateRix_RetrievingMemoryFileEventArgs(sFileName, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bFileProvided)
        RaiseEvent RetrievingMemoryFile(Me, e)
        sFileName = e.FileName
        ' The reverse of the join used when the args were built, so the component reads the
        ' handler's size back in its own High/Low form.
        RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(e.UncompressedSize, lUncompressedSizeHigh, lUncompressedSizeLow)
        dtLastModified = e.LastModified
        dtLastAccessed = e.LastAccessed
        dtCreated = e.Created
        bfaAttributes = e.Attributes
        bFileProvided = e.FileProvided
    End Sub

    ''' <summary>
    ''' The handler supplies the next part in Data and marks the last one with EndOfData. Both are
    ''' written back after it returns.
    ''' </summary>
    Private Sub m_Component_RetrievingBuffer(ByVal sFileName As String, ByVal lFilePart As Integer, ByRef vaData As Object, ByRef bEndOfData As Boolean) Handles m_Component.RetrievingBuffer
        Dim e As New BrateRix_RetrievingBufferEventArgs(sFileName, CUInt(lFilePart), vaData, bEndOfData)
        RaiseEvent RetrievingBuffer(Me, e)
        vaData = e.Data
        bEndOfData = e.EndOfData
    End Sub
    ''' <summary>
    ''' Only bSkipFile returns to the component. All the entry details reach handlers as ByVal
    ''' values.
    ''' </summary>
    Private Sub m_Component_DeletingFile(ByVal sFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByRef bSkipFile As Boolean) Handles m_Component.DeletingFile
        Dim e As New BrateRix_DeletingFileEventArgs(sFileName, sComment, bcmCompressionMethod, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lCompressedSizeHigh, lCompressedSizeLow), nCompressionFactor, CUInt(lCRC32 And &HFFFFFFFFL), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, bSkipFile)
        RaiseEvent DeletingFile(Me, e)
        bSkipFile = e.SkipFile
    End Sub

    ''' <summary>
    ''' A report-only event with the same conversions as ListingFile.
    ''' </summary>
    Private Sub m_Component_RepairingFile(ByVal sFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByVal lDiskNumber As Integer) Handles m_Component.RepairingFile
        RaiseEvent RepairingFile(Me, New BrateRix_RepairingFileEventArgs(sFileName, sComment, bcmCompressionMethod, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lCompressedSizeHigh, lCompressedSizeLow), nCompressionFactor, CUInt(lCRC32 And &HFFFFFFFFL), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, CUInt(lDiskNumber)))
    End Sub
#End Region

End Class

''' <summary>
''' The component's filters, with sizes as UInt64: each is split into the component's low value
''' and its High half. A size of 0 means no limit.
''' </summary>
Public Class BrateRixFilters

    ''' <summary>
    ''' The component's filter object. Every property below reads and writes it directly, so nothing
    ''' is cached here.
    ''' </summary>
    Private m_Filters As Global.BrateRix.IBrateRixFilters__0100

    ''' <summary>
    ''' Friend, so it is built inside this assembly; BrateRix builds it in New around the
    ''' component's Filters object.
    ''' </summary>
    Friend Sub New(ByVal Filters As Global.BrateRix.IBrateRixFilters__0100)
        m_Filters = Filters
    End Sub

    Public Property MinDate() As Date
        Get
            Return m_Filters.MinDate
        End Get
        Set(ByVal Value As Date)
            m_Filters.MinDate = Value
        End Set
    End Property

    Public Property MaxDate() As Date
        Get
            Return m_Filters.MaxDate
        End Get
        Set(ByVal Value As Date)
            m_Filters.MaxDate = Value
        End Set
    End Property

    Public Property MinSize() As ULong
        Get
            ' The same order as SplitSize: the High half first, then the low half held in MinSize.
            Return RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(m_Filters.MinSizeHigh, m_Filters.MinSize)
        End Get
        Set(ByVal Value As ULong)
            ' Any value below 4294967296 sets MinSizeHigh to 0.
            RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(Value, m_Filters.MinSizeHigh, m_Filters.MinSize)
        End Set
    End Property

    Public Property MaxSize() As ULong
        Get
            ' The same split as MinSize, applied to MaxSizeHigh and MaxSize.
            Return RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(m_Filters.MaxSizeHigh, m_Filters.MaxSize)
        End Get
        Set(ByVal Value As ULong)
            RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(Value, m_Filters.MaxSizeHigh, m_Filters.MaxSize)
        End Set
    End Property

    Public Property ExcludeExisting() As Boolean
        Get
            Return m_Filters.ExcludeExisting
        End Get
        Set(ByVal Value As Boolean)
            m_Filters.ExcludeExisting = Value
        End Set
    End Property

    Public Property ExcludeNotExisting() As Boolean
        Get
            Return m_Filters.ExcludeNotExisting
        End Get
        Set(ByVal Value As Boolean)
            m_Filters.ExcludeNotExisting = Value
        End Set
    End Property

    Public Property ExcludeOlderDate() As Boolean
        Get
            Return m_Filters.ExcludeOlderDate
        End Get
        Set(ByVal Value As Boolean)
            m_Filters.ExcludeOlderDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Attribute flags pass through unchanged in both directions, as do those of
    ''' ExcludedAttributes.
    ''' </summary>
    Public Property RequiredAttributes() As bzFileAttributes
        Get
            Return m_Filters.RequiredAttributes
        End Get
        Set(ByVal Value As bzFileAttributes)
            m_Filters.RequiredAttributes = Value
        End Set
    End Property

    Public Property ExcludedAttributes() As bzFileAttributes
        Get
            Return m_Filters.ExcludedAttributes
        End Get
        Set(ByVal Value As bzFileAttributes)
            m_Filters.ExcludedAttributes = Value
        End Set
    End Property

End Class

End Namespace

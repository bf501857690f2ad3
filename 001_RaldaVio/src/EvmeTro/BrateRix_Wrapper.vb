' Defines the event-argument objects for an archive engine: one class per event covering entry
' listing, testing, deleting, repairing, replacing and skipping, progress reports, password and
' disk requests, buffer exchange, warnings and completion. Each constructor copies its parameters
' unchanged into private fields, with no validation, and properties expose those fields. Read-only
' properties only carry facts to the handler. The few settable properties are the only way a
' handler's answer can reach the code that raised the event, because both hold the same instance;
' that code has to read them after the handler returns. The classes share no state with one
' another, and none of them computes or derives a value.
Namespace EvmeTro

''' <summary>
''' Carries a full description of one entry: name, comment, method, both sizes, factor, checksum,
''' three timestamps, attributes and encryption. Alongside that it holds a writable SkipFile flag.
''' Its fields match the listing class, except that SkipFile takes the place of DiskNumber.
''' </summary>
Public Class BrateRix_DeletingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Stores all thirteen arguments as given. SkipFile is only the starting value of the flag, so
    ''' a handler that leaves it alone hands back exactly what the caller passed in.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Comment As String, ByVal CompressionMethod As bzCompressionMethod, ByVal UncompressedSize As UInt64, ByVal CompressedSize As UInt64, ByVal CompressionFactor As Short, ByVal CRC32 As UInteger, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal EncryptionMethod As bzEncryptionMethod, ByVal SkipFile As Boolean)
        m_FileName = FileName
        m_Comment = Comment
        m_CompressionMethod = CompressionMethod
        m_UncompressedSize = UncompressedSize
        m_CompressedSize = CompressedSize
        m_CompressionFactor = CompressionFactor
        m_CRC32 = CRC32
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_EncryptionMethod = EncryptionMethod
        m_SkipFile = SkipFile
    End Sub

    ''' <summary>
    ''' Stored exactly as passed: a Nothing name stays Nothing and is not turned into an empty
    ''' string. A handler calling string methods on FileName has to allow for that.
    ''' </summary>
    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' The entry comment is kept as passed, like the name, so it may also be Nothing.
    ''' </summary>
    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    ''' <summary>
    ''' The method value is stored without a range check. A VB enum field accepts any value of its
    ''' underlying type, including ones with no named bzCompressionMethod member.
    ''' </summary>
    Private m_CompressionMethod As bzCompressionMethod
    Public ReadOnly Property CompressionMethod() As bzCompressionMethod
        Get
            Return m_CompressionMethod
        End Get
    End Property

    Private m_UncompressedSize As UInt64
    Public ReadOnly Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
    End Property

    Private m_CompressedSize As UInt64
    Public ReadOnly Property CompressedSize() As UInt64
        Get
            Return m_CompressedSize
        End Get
    End Property

    ''' <summary>
    ''' The factor is a separate Short and is not derived from UncompressedSize and CompressedSize
    ''' here. If the caller passes mismatched values, the three can disagree and nothing in this
    ''' class notices.
    ''' </summary>
    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    ''' <summary>
    ''' Held as UInteger, so the whole 32-bit checksum range from 0 to 4294967295 fits without going
    ''' negative. Compare it against unsigned values to avoid sign-extension surprises.
    ''' </summary>
    Private m_CRC32 As UInteger
    Public ReadOnly Property CRC32() As UInteger
        Get
            Return m_CRC32
        End Get
    End Property

    ''' <summary>
    ''' The three timestamps are stored with no time-zone conversion. Each keeps whatever
    ''' DateTime.Kind the caller's value had.
    ''' </summary>
    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    ''' <summary>
    ''' Attributes is a bzFileAttributes value stored as given. Combined flag values pass through
    ''' untouched.
    ''' </summary>
    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    Private m_EncryptionMethod As bzEncryptionMethod
    Public ReadOnly Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_EncryptionMethod
        End Get
    End Property

    ''' <summary>
    ''' SkipFile is the one writable member of this class. Whatever it holds when the handler
    ''' returns is what the raising code can read back from the shared instance.
    ''' </summary>
    Private m_SkipFile As Boolean
    Public Property SkipFile() As Boolean
        Get
            Return m_SkipFile
        End Get
        Set(ByVal Value As Boolean)
            m_SkipFile = Value
        End Set
    End Property

End Class

''' <summary>
''' Progress data for one entry and for the whole run together; every member is read-only.
''' </summary>
Public Class BrateRix_FileProgressEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Stores ten values unchanged. The File-prefixed values concern the current entry and the
    ''' Operation-prefixed ones the whole run. NewProcessedBytes is a UInteger while the running
    ''' counters are UInt64, so a single report's figure cannot exceed 4294967295.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal FileUncompressedSize As UInt64, ByVal FileCompressedSize As UInt64, ByVal FileProcessedBytes As UInt64, ByVal FilePercentage As Short, ByVal OperationProcessedBytes As UInt64, ByVal OperationSkippedBytes As UInt64, ByVal OperationTotalBytes As UInt64, ByVal OperationPercentage As Short, ByVal NewProcessedBytes As UInteger)
        m_FileName = FileName
        m_FileUncompressedSize = FileUncompressedSize
        m_FileCompressedSize = FileCompressedSize
        m_FileProcessedBytes = FileProcessedBytes
        ' The percentage is a Short and is not clamped. A value below 0 or above 100 passes
        ' straight through to the handler.
        m_FilePercentage = FilePercentage
        m_OperationProcessedBytes = OperationProcessedBytes
        m_OperationSkippedBytes = OperationSkippedBytes
        m_OperationTotalBytes = OperationTotalBytes
        m_OperationPercentage = OperationPercentage
        m_NewProcessedBytes = NewProcessedBytes
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_FileUncompressedSize As UInt64
    Public ReadOnly Property FileUncompressedSize() As UInt64
        Get
            Return m_FileUncompressedSize
        End Get
    End Property

    Private m_FileCompressedSize As UInt64
    Public ReadOnly Property FileCompressedSize() As UInt64
        Get
            Return m_FileCompressedSize
        End Get
    End Property

    ''' <summary>
    ''' FileProcessedBytes is not checked against either per-entry size. A value larger than
    ''' FileUncompressedSize is stored without complaint.
    ''' </summary>
    Private m_FileProcessedBytes As UInt64
    Public ReadOnly Property FileProcessedBytes() As UInt64
        Get
            Return m_FileProcessedBytes
        End Get
    End Property

    Private m_FilePercentage As Short
    Public ReadOnly Property FilePercentage() As Short
        Get
            Return m_FilePercentage
        End Get
    End Property

    Private m_OperationProcessedBytes As UInt64
    Public ReadOnly Property OperationProcessedBytes() As UInt64
        Get
            Return m_OperationProcessedBytes
        End Get
    End Property

    ''' <summary>
    ''' Processed, skipped and total bytes are not tied together here. For example, 700 processed,
    ''' 300 skipped and 1000 total adds up, but 900 processed with 300 skipped against 1000 total
    ''' would be stored just as readily.
    ''' </summary>
    Private m_OperationSkippedBytes As UInt64
    Public ReadOnly Property OperationSkippedBytes() As UInt64
        Get
            Return m_OperationSkippedBytes
        End Get
    End Property

    Private m_OperationTotalBytes As UInt64
    Public ReadOnly Property OperationTotalBytes() As UInt64
        Get
            Return m_OperationTotalBytes
        End Get
    End Property

    ''' <summary>
    ''' OperationPercentage is supplied by the caller rather than computed from the byte counters.
    ''' With 250 of 1000 bytes done, the object reports 25 only if the caller passed 25.
    ''' </summary>
    Private m_OperationPercentage As Short
    Public ReadOnly Property OperationPercentage() As Short
        Get
            Return m_OperationPercentage
        End Get
    End Property

    ''' <summary>
    ''' NewProcessedBytes is narrower than the cumulative counters beside it. Code that adds it into
    ''' a UInt64 total needs no overflow check for the addition itself, but it would if the total
    ''' were UInteger.
    ''' </summary>
    Private m_NewProcessedBytes As UInteger
    Public ReadOnly Property NewProcessedBytes() As UInteger
        Get
            Return m_NewProcessedBytes
        End Get
    End Property

End Class

''' <summary>
''' The name of the entry is read-only, while Password and Cancel are both writable. A handler can
''' therefore answer with a new password, a cancellation, or both.
''' </summary>
Public Class BrateRix_IncorrectPasswordEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Cancel starts at the caller's value. A handler that changes only Password leaves Cancel as
    ''' it was passed in.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Password As String, ByVal Cancel As Boolean)
        m_FileName = FileName
        m_Password = Password
        m_Cancel = Cancel
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' Setting Password replaces the stored string. The value the constructor received is then no
    ''' longer reachable through this object.
    ''' </summary>
    Private m_Password As String
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property

    ''' <summary>
    ''' Cancel is independent of Password: setting Cancel does not clear Password, and the raising
    ''' code receives both values as they stand.
    ''' </summary>
    Private m_Cancel As Boolean
    Public Property Cancel() As Boolean
        Get
            Return m_Cancel
        End Get
        Set(ByVal Value As Boolean)
            m_Cancel = Value
        End Set
    End Property

End Class

''' <summary>
''' A read-only snapshot of one entry, with the same thirteen fields and order as the repairing
''' class. No member can be changed by a handler.
''' </summary>
Public Class BrateRix_ListingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Identical in order to the deleting class's constructor up to EncryptionMethod. The last
    ''' argument is a UInteger DiskNumber here, not a Boolean, so a call copied from there fails to
    ''' compile instead of silently mixing them up.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Comment As String, ByVal CompressionMethod As bzCompressionMethod, ByVal UncompressedSize As UInt64, ByVal CompressedSize As UInt64, ByVal CompressionFactor As Short, ByVal CRC32 As UInteger, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal EncryptionMethod As bzEncryptionMethod, ByVal DiskNumber As UInteger)
        m_FileName = FileName
        m_Comment = Comment
        m_CompressionMethod = CompressionMethod
        m_UncompressedSize = UncompressedSize
        m_CompressedSize = CompressedSize
        m_CompressionFactor = CompressionFactor
        m_CRC32 = CRC32
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_EncryptionMethod = EncryptionMethod
        m_DiskNumber = DiskNumber
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    Private m_CompressionMethod As bzCompressionMethod
    Public ReadOnly Property CompressionMethod() As bzCompressionMethod
        Get
            Return m_CompressionMethod
        End Get
    End Property

    Private m_UncompressedSize As UInt64
    Public ReadOnly Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
    End Property

    Private m_CompressedSize As UInt64
    Public ReadOnly Property CompressedSize() As UInt64
        Get
            Return m_CompressedSize
        End Get
    End Property

    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    Private m_CRC32 As UInteger
    Public ReadOnly Property CRC32() As UInteger
        Get
            Return m_CRC32
        End Get
    End Property

    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    Private m_EncryptionMethod As bzEncryptionMethod
    Public ReadOnly Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_EncryptionMethod
        End Get
    End Property

    ''' <summary>
    ''' DiskNumber is the one field not shared with the deleting class. As a UInteger it cannot be
    ''' negative.
    ''' </summary>
    Private m_DiskNumber As UInteger
    Public ReadOnly Property DiskNumber() As UInteger
        Get
            Return m_DiskNumber
        End Get
    End Property

End Class

''' <summary>
''' Totals for a finished operation together with its bzError result; every member is read-only.
''' </summary>
Public Class BrateRix_OperationCompletedEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' File counts are UInteger and byte counts UInt64, and none are cross-checked. TotalFiles 10
    ''' with 8 processed and 2 skipped adds up, but 10, 8 and 5 would be stored just as well.
    ''' </summary>
    Public Sub New(ByVal TotalFiles As UInteger, ByVal ProcessedFiles As UInteger, ByVal SkippedFiles As UInteger, ByVal TotalBytes As UInt64, ByVal ProcessedBytes As UInt64, ByVal SkippedBytes As UInt64, ByVal OutputtedBytes As UInt64, ByVal CompressionFactor As Short, ByVal Result As bzError)
        m_TotalFiles = TotalFiles
        m_ProcessedFiles = ProcessedFiles
        m_SkippedFiles = SkippedFiles
        m_TotalBytes = TotalBytes
        m_ProcessedBytes = ProcessedBytes
        m_SkippedBytes = SkippedBytes
        m_OutputtedBytes = OutputtedBytes
        m_CompressionFactor = CompressionFactor
        m_Result = Result
    End Sub

    Private m_TotalFiles As UInteger
    Public ReadOnly Property TotalFiles() As UInteger
        Get
            Return m_TotalFiles
        End Get
    End Property

    Private m_ProcessedFiles As UInteger
    Public ReadOnly Property ProcessedFiles() As UInteger
        Get
            Return m_ProcessedFiles
        End Get
    End Property

    Private m_SkippedFiles As UInteger
    Public ReadOnly Property SkippedFiles() As UInteger
        Get
            Return m_SkippedFiles
        End Get
    End Property

    ''' <summary>
    ''' TotalBytes is supplied by the caller, not summed from ProcessedBytes and SkippedBytes.
    ''' </summary>
    Private m_TotalBytes As UInt64
    Public ReadOnly Property TotalBytes() As UInt64
        Get
            Return m_TotalBytes
        End Get
    End Property

    Private m_ProcessedBytes As UInt64
    Public ReadOnly Property ProcessedBytes() As UInt64
        Get
            Return m_ProcessedBytes
        End Get
    End Property

    Private m_SkippedBytes As UInt64
    Public ReadOnly Property SkippedBytes() As UInt64
        Get
            Return m_SkippedBytes
        End Get
    End Property

    ''' <summary>
    ''' OutputtedBytes is kept separate from ProcessedBytes, so a handler can compare the two. For
    ''' example, 1000 bytes processed against 400 bytes output.
    ''' </summary>
    Private m_OutputtedBytes As UInt64
    Public ReadOnly Property OutputtedBytes() As UInt64
        Get
            Return m_OutputtedBytes
        End Get
    End Property

    ''' <summary>
    ''' The factor is passed in rather than worked out from OutputtedBytes and ProcessedBytes. A
    ''' ProcessedBytes of zero therefore causes no division here.
    ''' </summary>
    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    ''' <summary>
    ''' Result is a bzError stored as given. Like any enum field, it accepts values outside the
    ''' named members.
    ''' </summary>
    Private m_Result As bzError
    Public ReadOnly Property Result() As bzError
        Get
            Return m_Result
        End Get
    End Property

End Class

''' <summary>
''' DiskNumber and FileName are given to the handler. FilePath and DiskProvided are writable so the
''' handler can answer with a location and a flag.
''' </summary>
Public Class BrateRix_ProvideDiskEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Both writable members start at the caller's values. If the handler sets neither, the raising
    ''' code reads back exactly what it passed.
    ''' </summary>
    Public Sub New(ByVal DiskNumber As UInteger, ByVal FileName As String, ByVal FilePath As String, ByVal DiskProvided As Boolean)
        m_DiskNumber = DiskNumber
        m_FileName = FileName
        m_FilePath = FilePath
        m_DiskProvided = DiskProvided
    End Sub

    Private m_DiskNumber As UInteger
    Public ReadOnly Property DiskNumber() As UInteger
        Get
            Return m_DiskNumber
        End Get
    End Property

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' Setting FilePath does nothing to DiskProvided; the two are stored independently. A handler
    ''' that supplies a path and leaves DiskProvided unchanged returns both as they stand.
    ''' </summary>
    Private m_FilePath As String
    Public Property FilePath() As String
        Get
            Return m_FilePath
        End Get
        Set(ByVal Value As String)
            m_FilePath = Value
        End Set
    End Property

    ''' <summary>
    ''' DiskProvided is a plain Boolean with no link to FilePath. True together with an empty or
    ''' Nothing path is accepted here.
    ''' </summary>
    Private m_DiskProvided As Boolean
    Public Property DiskProvided() As Boolean
        Get
            Return m_DiskProvided
        End Get
        Set(ByVal Value As Boolean)
            m_DiskProvided = Value
        End Set
    End Property

End Class

''' <summary>
''' Progress while the table of contents is read, as three read-only values.
''' </summary>
Public Class BrateRix_ReadingContentsTableEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' FilesPercentage is supplied rather than computed from FilesRead and FilesTotal, so a
    ''' FilesTotal of zero causes no division here. Reading 30 of 120 files is reported as 25 only
    ''' if the caller passes 25.
    ''' </summary>
    Public Sub New(ByVal FilesRead As UInteger, ByVal FilesTotal As UInteger, ByVal FilesPercentage As Short)
        m_FilesRead = FilesRead
        m_FilesTotal = FilesTotal
        m_FilesPercentage = FilesPercentage
    End Sub

    Private m_FilesRead As UInteger
    Public ReadOnly Property FilesRead() As UInteger
        Get
            Return m_FilesRead
        End Get
    End Property

    Private m_FilesTotal As UInteger
    Public ReadOnly Property FilesTotal() As UInteger
        Get
            Return m_FilesTotal
        End Get
    End Property

    Private m_FilesPercentage As Short
    Public ReadOnly Property FilesPercentage() As Short
        Get
            Return m_FilesPercentage
        End Get
    End Property

End Class

''' <summary>
''' Holds the same thirteen fields as the listing class, in the same order. Every member is
''' read-only, so a handler receives information and returns nothing through this object.
''' </summary>
Public Class BrateRix_RepairingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Stores each argument unchanged. Because the signature matches the listing constructor
    ''' exactly, the two classes can be filled from the same entry data.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Comment As String, ByVal CompressionMethod As bzCompressionMethod, ByVal UncompressedSize As UInt64, ByVal CompressedSize As UInt64, ByVal CompressionFactor As Short, ByVal CRC32 As UInteger, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal EncryptionMethod As bzEncryptionMethod, ByVal DiskNumber As UInteger)
        m_FileName = FileName
        m_Comment = Comment
        m_CompressionMethod = CompressionMethod
        m_UncompressedSize = UncompressedSize
        m_CompressedSize = CompressedSize
        m_CompressionFactor = CompressionFactor
        m_CRC32 = CRC32
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_EncryptionMethod = EncryptionMethod
        m_DiskNumber = DiskNumber
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    Private m_CompressionMethod As bzCompressionMethod
    Public ReadOnly Property CompressionMethod() As bzCompressionMethod
        Get
            Return m_CompressionMethod
        End Get
    End Property

    Private m_UncompressedSize As UInt64
    Public ReadOnly Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
    End Property

    Private m_CompressedSize As UInt64
    Public ReadOnly Property CompressedSize() As UInt64
        Get
            Return m_CompressedSize
        End Get
    End Property

    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    Private m_CRC32 As UInteger
    Public ReadOnly Property CRC32() As UInteger
        Get
            Return m_CRC32
        End Get
    End Property

    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    Private m_EncryptionMethod As bzEncryptionMethod
    Public ReadOnly Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_EncryptionMethod
        End Get
    End Property

    Private m_DiskNumber As UInteger
    Public ReadOnly Property DiskNumber() As UInteger
        Get
            Return m_DiskNumber
        End Get
    End Property

End Class

''' <summary>
''' Pairs two descriptions of one file. One is the unprefixed Size, timestamps and Attributes; the
''' other is the Orig-prefixed group. A writable ReplaceFile flag goes with them. Comment has no
''' Orig counterpart, and Size is one value with no compressed or uncompressed split.
''' </summary>
Public Class BrateRix_ReplacingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The two groups have the same types in the same order: UInt64, three DateTime values and
    ''' bzFileAttributes. Swapping them at a call site therefore compiles cleanly and silently
    ''' exchanges the two descriptions.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Comment As String, ByVal Size As UInt64, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal OrigSize As UInt64, ByVal OrigLastModified As DateTime, ByVal OrigLastAccessed As DateTime, ByVal OrigCreated As DateTime, ByVal OrigAttributes As bzFileAttributes, ByVal ReplaceFile As Boolean)
        m_FileName = FileName
        m_Comment = Comment
        m_Size = Size
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_OrigSize = OrigSize
        m_OrigLastModified = OrigLastModified
        m_OrigLastAccessed = OrigLastAccessed
        m_OrigCreated = OrigCreated
        m_OrigAttributes = OrigAttributes
        m_ReplaceFile = ReplaceFile
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    Private m_Size As UInt64
    Public ReadOnly Property Size() As UInt64
        Get
            Return m_Size
        End Get
    End Property

    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    ''' <summary>
    ''' The Orig-prefixed group is stored as passed and is never compared with the unprefixed group
    ''' here. Equal sizes and dates are not treated specially.
    ''' </summary>
    Private m_OrigSize As UInt64
    Public ReadOnly Property OrigSize() As UInt64
        Get
            Return m_OrigSize
        End Get
    End Property

    Private m_OrigLastModified As DateTime
    Public ReadOnly Property OrigLastModified() As DateTime
        Get
            Return m_OrigLastModified
        End Get
    End Property

    Private m_OrigLastAccessed As DateTime
    Public ReadOnly Property OrigLastAccessed() As DateTime
        Get
            Return m_OrigLastAccessed
        End Get
    End Property

    Private m_OrigCreated As DateTime
    Public ReadOnly Property OrigCreated() As DateTime
        Get
            Return m_OrigCreated
        End Get
    End Property

    Private m_OrigAttributes As bzFileAttributes
    Public ReadOnly Property OrigAttributes() As bzFileAttributes
        Get
            Return m_OrigAttributes
        End Get
    End Property

    ''' <summary>
    ''' ReplaceFile is the one writable member of this class. It starts at the constructor's value,
    ''' and its value after the handler returns is what the raising code can read.
    ''' </summary>
    Private m_ReplaceFile As Boolean
    Public Property ReplaceFile() As Boolean
        Get
            Return m_ReplaceFile
        End Get
        Set(ByVal Value As Boolean)
            m_ReplaceFile = Value
        End Set
    End Property

End Class

''' <summary>
''' FileName and FilePart identify the request. Data and EndOfData are writable so the handler can
''' supply content and mark whether more follows.
''' </summary>
Public Class BrateRix_RetrievingBufferEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Data comes in as Object, so the caller may pass Nothing or any value. Nothing is stored as
    ''' Nothing without complaint.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal FilePart As UInteger, ByVal Data As Object, ByVal EndOfData As Boolean)
        m_FileName = FileName
        m_FilePart = FilePart
        m_Data = Data
        m_EndOfData = EndOfData
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_FilePart As UInteger
    Public ReadOnly Property FilePart() As UInteger
        Get
            Return m_FilePart
        End Get
    End Property

    ''' <summary>
    ''' Typed as Object, unlike the Byte array of the returning-buffer class. Any value can be
    ''' assigned, and code reading it has to convert it itself, since nothing here restricts what is
    ''' stored.
    ''' </summary>
    Private m_Data As Object
    Public Property Data() As Object
        Get
            Return m_Data
        End Get
        Set(ByVal Value As Object)
            m_Data = Value
        End Set
    End Property

    ''' <summary>
    ''' EndOfData is independent of Data. A handler can set it to True with Data still Nothing, and
    ''' this class accepts that combination.
    ''' </summary>
    Private m_EndOfData As Boolean
    Public Property EndOfData() As Boolean
        Get
            Return m_EndOfData
        End Get
        Set(ByVal Value As Boolean)
            m_EndOfData = Value
        End Set
    End Property

End Class

''' <summary>
''' Every property in this class is writable, FileName included. A handler can therefore describe
''' the whole file, and FileProvided is the flag set alongside those values.
''' </summary>
Public Class BrateRix_RetrievingMemoryFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The constructor only seeds the seven values. After the handler runs, each may differ from
    ''' what was passed here.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal UncompressedSize As UInt64, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal FileProvided As Boolean)
        m_FileName = FileName
        m_UncompressedSize = UncompressedSize
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_FileProvided = FileProvided
    End Sub

    ''' <summary>
    ''' Of the classes in this namespace that carry a FileName, this is the only one whose name a
    ''' handler can change.
    ''' </summary>
    Private m_FileName As String
    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal Value As String)
            m_FileName = Value
        End Set
    End Property

    ''' <summary>
    ''' A handler can overwrite UncompressedSize. The value it leaves is not checked against any
    ''' data supplied elsewhere.
    ''' </summary>
    Private m_UncompressedSize As UInt64
    Public Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
        Set(ByVal Value As UInt64)
            m_UncompressedSize = Value
        End Set
    End Property

    ''' <summary>
    ''' All three timestamps can be replaced independently. Setting one leaves the other two at
    ''' their previous values.
    ''' </summary>
    Private m_LastModified As DateTime
    Public Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
        Set(ByVal Value As DateTime)
            m_LastModified = Value
        End Set
    End Property

    Private m_LastAccessed As DateTime
    Public Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
        Set(ByVal Value As DateTime)
            m_LastAccessed = Value
        End Set
    End Property

    Private m_Created As DateTime
    Public Property Created() As DateTime
        Get
            Return m_Created
        End Get
        Set(ByVal Value As DateTime)
            m_Created = Value
        End Set
    End Property

    Private m_Attributes As bzFileAttributes
    Public Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
        Set(ByVal Value As bzFileAttributes)
            m_Attributes = Value
        End Set
    End Property

    ''' <summary>
    ''' FileProvided is not linked to the other properties. It can be True while FileName is still
    ''' Nothing.
    ''' </summary>
    Private m_FileProvided As Boolean
    Public Property FileProvided() As Boolean
        Get
            Return m_FileProvided
        End Get
        Set(ByVal Value As Boolean)
            m_FileProvided = Value
        End Set
    End Property

End Class

''' <summary>
''' Every member is read-only, but Data is a Byte array whose contents can still be changed.
''' </summary>
Public Class BrateRix_ReturningBufferEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The array reference is stored, not copied. The caller, this object and any handler therefore
    ''' share the same bytes.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal FilePart As UInteger, ByVal Data() As Byte, ByVal EndOfData As Boolean)
        m_FileName = FileName
        m_FilePart = FilePart
        m_Data = Data
        m_EndOfData = EndOfData
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_FilePart As UInteger
    Public ReadOnly Property FilePart() As UInteger
        Get
            Return m_FilePart
        End Get
    End Property

    ''' <summary>
    ''' ReadOnly only stops the array from being replaced. A handler can still write elements
    ''' through Data(i), and the code that raised the event would see those changes.
    ''' </summary>
    Private m_Data() As Byte
    Public ReadOnly Property Data() As Byte()
        Get
            Return m_Data
        End Get
    End Property

    ''' <summary>
    ''' EndOfData is read-only here, unlike in the retrieving-buffer class. The handler is told
    ''' whether more follows but cannot change it.
    ''' </summary>
    Private m_EndOfData As Boolean
    Public ReadOnly Property EndOfData() As Boolean
        Get
            Return m_EndOfData
        End Get
    End Property

End Class

''' <summary>
''' The widest class: entry metadata plus ExternalMedium, ExternalFileName, DiskNumber and a
''' bzSkippingReason. Everything is read-only, so a handler is informed but cannot change anything
''' through this object.
''' </summary>
Public Class BrateRix_SkippingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Sixteen arguments, with ExternalMedium and ExternalFileName placed second and third, before
    ''' Comment. That order differs from the other entry classes, so a call copied from one of them
    ''' needs reordering.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal ExternalMedium As bzDataMedium, ByVal ExternalFileName As String, ByVal Comment As String, ByVal CompressionMethod As bzCompressionMethod, ByVal UncompressedSize As UInt64, ByVal CompressedSize As UInt64, ByVal CompressionFactor As Short, ByVal CRC32 As UInteger, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal EncryptionMethod As bzEncryptionMethod, ByVal DiskNumber As UInteger, ByVal SkippingReason As bzSkippingReason)
        m_FileName = FileName
        m_ExternalMedium = ExternalMedium
        m_ExternalFileName = ExternalFileName
        m_Comment = Comment
        m_CompressionMethod = CompressionMethod
        m_UncompressedSize = UncompressedSize
        m_CompressedSize = CompressedSize
        m_CompressionFactor = CompressionFactor
        m_CRC32 = CRC32
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_EncryptionMethod = EncryptionMethod
        m_DiskNumber = DiskNumber
        m_SkippingReason = SkippingReason
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' ExternalMedium is a bzDataMedium stored as given, independent of ExternalFileName.
    ''' </summary>
    Private m_ExternalMedium As bzDataMedium
    Public ReadOnly Property ExternalMedium() As bzDataMedium
        Get
            Return m_ExternalMedium
        End Get
    End Property

    ''' <summary>
    ''' Kept as passed, so it may be Nothing or empty whatever ExternalMedium says.
    ''' </summary>
    Private m_ExternalFileName As String
    Public ReadOnly Property ExternalFileName() As String
        Get
            Return m_ExternalFileName
        End Get
    End Property

    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    Private m_CompressionMethod As bzCompressionMethod
    Public ReadOnly Property CompressionMethod() As bzCompressionMethod
        Get
            Return m_CompressionMethod
        End Get
    End Property

    Private m_UncompressedSize As UInt64
    Public ReadOnly Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
    End Property

    Private m_CompressedSize As UInt64
    Public ReadOnly Property CompressedSize() As UInt64
        Get
            Return m_CompressedSize
        End Get
    End Property

    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    Private m_CRC32 As UInteger
    Public ReadOnly Property CRC32() As UInteger
        Get
            Return m_CRC32
        End Get
    End Property

    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    Private m_EncryptionMethod As bzEncryptionMethod
    Public ReadOnly Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_EncryptionMethod
        End Get
    End Property

    Private m_DiskNumber As UInteger
    Public ReadOnly Property DiskNumber() As UInteger
        Get
            Return m_DiskNumber
        End Get
    End Property

    ''' <summary>
    ''' SkippingReason is stored as given. Like other enum fields here, it accepts undefined values
    ''' of the underlying type.
    ''' </summary>
    Private m_SkippingReason As bzSkippingReason
    Public ReadOnly Property SkippingReason() As bzSkippingReason
        Get
            Return m_SkippingReason
        End Get
    End Property

End Class

''' <summary>
''' The listing fields plus a writable Password. Password is the one member a handler can change.
''' </summary>
Public Class BrateRix_TestingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Password is the thirteenth argument and DiskNumber the fourteenth, whereas the listing
    ''' constructor ends with DiskNumber. The types differ, so a mix-up fails to compile.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal Comment As String, ByVal CompressionMethod As bzCompressionMethod, ByVal UncompressedSize As UInt64, ByVal CompressedSize As UInt64, ByVal CompressionFactor As Short, ByVal CRC32 As UInteger, ByVal LastModified As DateTime, ByVal LastAccessed As DateTime, ByVal Created As DateTime, ByVal Attributes As bzFileAttributes, ByVal EncryptionMethod As bzEncryptionMethod, ByVal Password As String, ByVal DiskNumber As UInteger)
        m_FileName = FileName
        m_Comment = Comment
        m_CompressionMethod = CompressionMethod
        m_UncompressedSize = UncompressedSize
        m_CompressedSize = CompressedSize
        m_CompressionFactor = CompressionFactor
        m_CRC32 = CRC32
        m_LastModified = LastModified
        m_LastAccessed = LastAccessed
        m_Created = Created
        m_Attributes = Attributes
        m_EncryptionMethod = EncryptionMethod
        m_Password = Password
        m_DiskNumber = DiskNumber
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_Comment As String
    Public ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property

    Private m_CompressionMethod As bzCompressionMethod
    Public ReadOnly Property CompressionMethod() As bzCompressionMethod
        Get
            Return m_CompressionMethod
        End Get
    End Property

    Private m_UncompressedSize As UInt64
    Public ReadOnly Property UncompressedSize() As UInt64
        Get
            Return m_UncompressedSize
        End Get
    End Property

    Private m_CompressedSize As UInt64
    Public ReadOnly Property CompressedSize() As UInt64
        Get
            Return m_CompressedSize
        End Get
    End Property

    Private m_CompressionFactor As Short
    Public ReadOnly Property CompressionFactor() As Short
        Get
            Return m_CompressionFactor
        End Get
    End Property

    Private m_CRC32 As UInteger
    Public ReadOnly Property CRC32() As UInteger
        Get
            Return m_CRC32
        End Get
    End Property

    Private m_LastModified As DateTime
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return m_LastModified
        End Get
    End Property

    Private m_LastAccessed As DateTime
    Public ReadOnly Property LastAccessed() As DateTime
        Get
            Return m_LastAccessed
        End Get
    End Property

    Private m_Created As DateTime
    Public ReadOnly Property Created() As DateTime
        Get
            Return m_Created
        End Get
    End Property

    Private m_Attributes As bzFileAttributes
    Public ReadOnly Property Attributes() As bzFileAttributes
        Get
            Return m_Attributes
        End Get
    End Property

    Private m_EncryptionMethod As bzEncryptionMethod
    Public ReadOnly Property EncryptionMethod() As bzEncryptionMethod
        Get
            Return m_EncryptionMethod
        End Get
    End Property

    ''' <summary>
    ''' The handler can replace Password. Whatever it holds when the handler returns is what the
    ''' raising code can read back.
    ''' </summary>
    Private m_Password As String
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property

    Private m_DiskNumber As UInteger
    Public ReadOnly Property DiskNumber() As UInteger
        Get
            Return m_DiskNumber
        End Get
    End Property

End Class

''' <summary>
''' Carries the entry name plus a single writable DestinationMedium.
''' </summary>
Public Class BrateRix_UnzippingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' DestinationMedium starts from the caller's value; a handler sets it to memory to have the
    ''' entry handed back through ReturningBuffer instead of written to disk.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal DestinationMedium As bzDataMedium)
        m_FileName = FileName
        m_DestinationMedium = DestinationMedium
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    ''' <summary>
    ''' DestinationMedium is stored as given with no check that it is a named bzDataMedium value.
    ''' </summary>
    Private m_DestinationMedium As bzDataMedium
    Public Property DestinationMedium() As bzDataMedium
        Get
            Return m_DestinationMedium
        End Get
        Set(ByVal Value As bzDataMedium)
            m_DestinationMedium = Value
        End Set
    End Property

End Class

''' <summary>
''' Every member is read-only: a warning is only reported.
''' </summary>
Public Class BrateRix_WarningEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' WarningCode is stored as given. An enum value with no named member is accepted.
    ''' </summary>
    Public Sub New(ByVal FileName As String, ByVal WarningCode As bzWarning)
        m_FileName = FileName
        m_WarningCode = WarningCode
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

    Private m_WarningCode As bzWarning
    Public ReadOnly Property WarningCode() As bzWarning
        Get
            Return m_WarningCode
        End Get
    End Property

End Class

''' <summary>
''' Only the entry's name is passed on; the handler cannot change anything through this object.
''' </summary>
Public Class BrateRix_ZippingFileEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Stores the name unchanged, and a Nothing name stays Nothing.
    ''' </summary>
    Public Sub New(ByVal FileName As String)
        m_FileName = FileName
    End Sub

    Private m_FileName As String
    Public ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property

End Class

End Namespace

Namespace EvmeTro

''' <summary>
''' The .NET face of the BrateRix zip component. It creates the component by its ProgId, forwards
''' the settings and operations the examples use, and raises each component event as an EvmeTro
''' event with its BrateRix_*EventArgs. Sizes arrive as High and Low halves and are joined into
''' UInt64; what a handler writes to a writable args member goes back to the component.
''' </summary>
Public Class BrateRix

    Private WithEvents m_Component As Global.BrateRix.BrateRix
    Private m_Properties As Global.BrateRix.IBrateRix__0104
    Private m_Filters As BrateRixFilters

    Public Sub New()
        m_Component = CreateObject("BrateRix.BrateRix")
        m_Properties = m_Component
        m_Filters = New BrateRixFilters(m_Properties.Filters)
    End Sub

    Public Event ListingFile(ByVal sender As Object, ByVal e As BrateRix_ListingFileEventArgs)
    Public Event ReadingContentsTable(ByVal sender As Object, ByVal e As BrateRix_ReadingContentsTableEventArgs)
    Public Event ProvideDisk(ByVal sender As Object, ByVal e As BrateRix_ProvideDiskEventArgs)
    Public Event OperationCompleted(ByVal sender As Object, ByVal e As BrateRix_OperationCompletedEventArgs)

#Region "Settings"
    Public Property ZipFileName() As String
        Get
            Return m_Properties.ZipFileName
        End Get
        Set(ByVal Value As String)
            m_Properties.ZipFileName = Value
        End Set
    End Property

    Public ReadOnly Property FilesToProcess() As Global.BrateRix.BrateRixList
        Get
            Return m_Properties.FilesToProcess
        End Get
    End Property

    Public ReadOnly Property FilesToExclude() As Global.BrateRix.BrateRixList
        Get
            Return m_Properties.FilesToExclude
        End Get
    End Property

    Public ReadOnly Property Filters() As BrateRixFilters
        Get
            Return m_Filters
        End Get
    End Property

    Public Property Abort() As Boolean
        Get
            Return m_Properties.Abort
        End Get
        Set(ByVal Value As Boolean)
            m_Properties.Abort = Value
        End Set
    End Property

    Public ReadOnly Property CurrentOperation() As bzOperation
        Get
            Return m_Properties.CurrentOperation
        End Get
    End Property
#End Region

#Region "Operations"
    Public Function List() As bzError
        Return m_Component.List()
    End Function

    ''' <summary>
    ''' Shared, so a form can describe a value without an instance; a component is created for
    ''' the lookup.
    ''' </summary>
    Public Shared Function GetDescription(ByVal ValueType As bzValueType, ByVal Value As UInteger) As String
        Dim Component As Global.BrateRix.IBrateRix = CreateObject("BrateRix.BrateRix")
        Return Component.GetDescription(ValueType, CInt(Value))
    End Function
#End Region

#Region "Component events"
    Private Sub m_Component_ListingFile(ByVal sFileName As String, ByVal sComment As String, ByVal bcmCompressionMethod As Global.BrateRix.bzCompressionMethod, ByVal lUncompressedSizeHigh As Integer, ByVal lUncompressedSizeLow As Integer, ByVal lCompressedSizeHigh As Integer, ByVal lCompressedSizeLow As Integer, ByVal nCompressionFactor As Short, ByVal lCRC32 As Integer, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal bfaAttributes As Global.BrateRix.bzFileAttributes, ByVal bemEncryptionMethod As Global.BrateRix.bzEncryptionMethod, ByVal lDiskNumber As Integer) Handles m_Component.ListingFile
        RaiseEvent ListingFile(Me, New BrateRix_ListingFileEventArgs(sFileName, sComment, bcmCompressionMethod, RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lUncompressedSizeHigh, lUncompressedSizeLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lCompressedSizeHigh, lCompressedSizeLow), nCompressionFactor, CUInt(lCRC32 And &HFFFFFFFFL), dtLastModified, dtLastAccessed, dtCreated, bfaAttributes, bemEncryptionMethod, CUInt(lDiskNumber)))
    End Sub

    Private Sub m_Component_ReadingContentsTable(ByVal lFilesRead As Integer, ByVal lFilesTotal As Integer, ByVal nFilesPercentage As Short) Handles m_Component.ReadingContentsTable
        RaiseEvent ReadingContentsTable(Me, New BrateRix_ReadingContentsTableEventArgs(CUInt(lFilesRead), CUInt(lFilesTotal), nFilesPercentage))
    End Sub

    Private Sub m_Component_ProvideDisk(ByVal lDiskNumber As Integer, ByVal sFileName As String, ByRef sFilePath As String, ByRef bDiskProvided As Boolean) Handles m_Component.ProvideDisk
        Dim e As New BrateRix_ProvideDiskEventArgs(CUInt(lDiskNumber), sFileName, sFilePath, bDiskProvided)
        RaiseEvent ProvideDisk(Me, e)
        sFilePath = e.FilePath
        bDiskProvided = e.DiskProvided
    End Sub

    Private Sub m_Component_OperationCompleted(ByVal lTotalFiles As Integer, ByVal lProcessedFiles As Integer, ByVal lSkippedFiles As Integer, ByVal lTotalBytesHigh As Integer, ByVal lTotalBytesLow As Integer, ByVal lProcessedBytesHigh As Integer, ByVal lProcessedBytesLow As Integer, ByVal lSkippedBytesHigh As Integer, ByVal lSkippedBytesLow As Integer, ByVal lOutputBytesHigh As Integer, ByVal lOutputBytesLow As Integer, ByVal nCompressionFactor As Short, ByVal beResult As Global.BrateRix.bzError) Handles m_Component.OperationCompleted
        RaiseEvent OperationCompleted(Me, New BrateRix_OperationCompletedEventArgs(CUInt(lTotalFiles), CUInt(lProcessedFiles), CUInt(lSkippedFiles), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lTotalBytesHigh, lTotalBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lProcessedBytesHigh, lProcessedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lSkippedBytesHigh, lSkippedBytesLow), RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(lOutputBytesHigh, lOutputBytesLow), nCompressionFactor, beResult))
    End Sub
#End Region

End Class

''' <summary>
''' The component's filters, with sizes as UInt64: each is split into the component's low value
''' and its High half. A size of 0 means no limit.
''' </summary>
Public Class BrateRixFilters

    Private m_Filters As Global.BrateRix.IBrateRixFilters__0100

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
            Return RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(m_Filters.MinSizeHigh, m_Filters.MinSize)
        End Get
        Set(ByVal Value As ULong)
            RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(Value, m_Filters.MinSizeHigh, m_Filters.MinSize)
        End Set
    End Property

    Public Property MaxSize() As ULong
        Get
            Return RaldaVio.BrateRixModule.HiIntegerLoIntegerToULong(m_Filters.MaxSizeHigh, m_Filters.MaxSize)
        End Get
        Set(ByVal Value As ULong)
            RaldaVio.BrateRixModule.ULongToHiIntegerLoInteger(Value, m_Filters.MaxSizeHigh, m_Filters.MaxSize)
        End Set
    End Property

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

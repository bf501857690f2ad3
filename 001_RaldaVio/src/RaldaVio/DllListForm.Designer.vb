Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DllListForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
  Public WithEvents ListView1_Filename As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_UncompressedSize As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_CompressedSize As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_CompressionFactor As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_CRC32 As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_LastModified As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_LastAccessed As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_Created As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_Attributes As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_EncryptionMethod As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_DiskNumber As System.Windows.Forms.ColumnHeader
  Public WithEvents ListView1_Comment As System.Windows.Forms.ColumnHeader
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllListForm))
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.RequiredAttributesTextBox = New System.Windows.Forms.TextBox
    Me.ExcludedAttributesTextBox = New System.Windows.Forms.TextBox
    Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
    Me.ResultsListView = New System.Windows.Forms.ListView
    Me.ListView1_Filename = New System.Windows.Forms.ColumnHeader
    Me.ListView1_CompressionMethod = New System.Windows.Forms.ColumnHeader
    Me.ListView1_UncompressedSize = New System.Windows.Forms.ColumnHeader
    Me.ListView1_CompressedSize = New System.Windows.Forms.ColumnHeader
    Me.ListView1_CompressionFactor = New System.Windows.Forms.ColumnHeader
    Me.ListView1_CRC32 = New System.Windows.Forms.ColumnHeader
    Me.ListView1_LastModified = New System.Windows.Forms.ColumnHeader
    Me.ListView1_LastAccessed = New System.Windows.Forms.ColumnHeader
    Me.ListView1_Created = New System.Windows.Forms.ColumnHeader
    Me.ListView1_Attributes = New System.Windows.Forms.ColumnHeader
    Me.ListView1_EncryptionMethod = New System.Windows.Forms.ColumnHeader
    Me.ListView1_DiskNumber = New System.Windows.Forms.ColumnHeader
    Me.ListView1_Comment = New System.Windows.Forms.ColumnHeader
    Me.BasicInfoGroupBox = New System.Windows.Forms.GroupBox
    Me.BrowseZipFileButton = New System.Windows.Forms.Button
    Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
    Me.ZipFileNameLabel = New System.Windows.Forms.Label
    Me.FiltersGroupBox = New System.Windows.Forms.GroupBox
    Me.MinDateTextBox = New System.Windows.Forms.TextBox
    Me.MinSizeTextBox = New System.Windows.Forms.TextBox
    Me.MaxDateTextBox = New System.Windows.Forms.TextBox
    Me.MaxSizeTextBox = New System.Windows.Forms.TextBox
    Me.MinDateLabel = New System.Windows.Forms.Label
    Me.MinSizeLabel = New System.Windows.Forms.Label
    Me.MaxDateLabel = New System.Windows.Forms.Label
    Me.MaxSizeLabel = New System.Windows.Forms.Label
    Me.RequiredAttributesLabel = New System.Windows.Forms.Label
    Me.ExcludedAttributesLabel = New System.Windows.Forms.Label
    Me.ListButton = New System.Windows.Forms.Button
    Me.TitleLabel = New System.Windows.Forms.Label
    Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
    Me.ResultsGroupBox.SuspendLayout()
    Me.BasicInfoGroupBox.SuspendLayout()
    Me.FiltersGroupBox.SuspendLayout()
    Me.SuspendLayout()
    '
    'RequiredAttributesTextBox
    '
    Me.RequiredAttributesTextBox.AcceptsReturn = True
    Me.RequiredAttributesTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.RequiredAttributesTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.RequiredAttributesTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RequiredAttributesTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.RequiredAttributesTextBox.Location = New System.Drawing.Point(496, 24)
    Me.RequiredAttributesTextBox.MaxLength = 0
    Me.RequiredAttributesTextBox.Name = "RequiredAttributesTextBox"
    Me.RequiredAttributesTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.RequiredAttributesTextBox.Size = New System.Drawing.Size(73, 20)
    Me.RequiredAttributesTextBox.TabIndex = 15
    Me.ToolTip1.SetToolTip(Me.RequiredAttributesTextBox, "Enter attributes using the mask RHSAD")
    '
    'ExcludedAttributesTextBox
    '
    Me.ExcludedAttributesTextBox.AcceptsReturn = True
    Me.ExcludedAttributesTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.ExcludedAttributesTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.ExcludedAttributesTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExcludedAttributesTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ExcludedAttributesTextBox.Location = New System.Drawing.Point(496, 48)
    Me.ExcludedAttributesTextBox.MaxLength = 0
    Me.ExcludedAttributesTextBox.Name = "ExcludedAttributesTextBox"
    Me.ExcludedAttributesTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ExcludedAttributesTextBox.Size = New System.Drawing.Size(73, 20)
    Me.ExcludedAttributesTextBox.TabIndex = 17
    Me.ToolTip1.SetToolTip(Me.ExcludedAttributesTextBox, "Enter attributes using the mask RHSAD")
    '
    'ResultsGroupBox
    '
    Me.ResultsGroupBox.BackColor = System.Drawing.SystemColors.Control
    Me.ResultsGroupBox.Controls.Add(Me.ResultsListView)
    Me.ResultsGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ResultsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 205)
    Me.ResultsGroupBox.Name = "ResultsGroupBox"
    Me.ResultsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 152)
    Me.ResultsGroupBox.TabIndex = 18
    Me.ResultsGroupBox.TabStop = False
    Me.ResultsGroupBox.Text = "Results"
    '
    'ResultsListView
    '
    Me.ResultsListView.AllowColumnReorder = True
    Me.ResultsListView.BackColor = System.Drawing.SystemColors.Window
    Me.ResultsListView.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.ResultsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_Filename, Me.ListView1_CompressionMethod, Me.ListView1_UncompressedSize, Me.ListView1_CompressedSize, Me.ListView1_CompressionFactor, Me.ListView1_CRC32, Me.ListView1_LastModified, Me.ListView1_LastAccessed, Me.ListView1_Created, Me.ListView1_Attributes, Me.ListView1_EncryptionMethod, Me.ListView1_DiskNumber, Me.ListView1_Comment})
    Me.ResultsListView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ResultsListView.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ResultsListView.FullRowSelect = True
    Me.ResultsListView.GridLines = True
    Me.ResultsListView.LabelEdit = True
    Me.ResultsListView.Location = New System.Drawing.Point(8, 16)
    Me.ResultsListView.Name = "ResultsListView"
    Me.ResultsListView.Size = New System.Drawing.Size(561, 129)
    Me.ResultsListView.TabIndex = 19
    Me.ResultsListView.UseCompatibleStateImageBehavior = False
    Me.ResultsListView.View = System.Windows.Forms.View.Details
    '
    'ListView1_Filename
    '
    Me.ListView1_Filename.Text = "FileName"
    Me.ListView1_Filename.Width = 170
    '
    'ListView1_CompressionMethod
    '
    Me.ListView1_CompressionMethod.Text = "Compression Method"
    Me.ListView1_CompressionMethod.Width = 100
    '
    'ListView1_UncompressedSize
    '
    Me.ListView1_UncompressedSize.Text = "Uncompressed Size"
    Me.ListView1_UncompressedSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ListView1_UncompressedSize.Width = 170
    '
    'ListView1_CompressedSize
    '
    Me.ListView1_CompressedSize.Text = "Compressed Size"
    Me.ListView1_CompressedSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ListView1_CompressedSize.Width = 170
    '
    'ListView1_CompressionFactor
    '
    Me.ListView1_CompressionFactor.Text = "Compression Factor"
    Me.ListView1_CompressionFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ListView1_CompressionFactor.Width = 170
    '
    'ListView1_CRC32
    '
    Me.ListView1_CRC32.Text = "CRC32"
    Me.ListView1_CRC32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ListView1_CRC32.Width = 170
    '
    'ListView1_LastModified
    '
    Me.ListView1_LastModified.Text = "Last Modified"
    Me.ListView1_LastModified.Width = 170
    '
    'ListView1_LastAccessed
    '
    Me.ListView1_LastAccessed.Text = "Last Accessed"
    Me.ListView1_LastAccessed.Width = 170
    '
    'ListView1_Created
    '
    Me.ListView1_Created.Text = "Created"
    Me.ListView1_Created.Width = 170
    '
    'ListView1_Attributes
    '
    Me.ListView1_Attributes.Text = "Attributes"
    Me.ListView1_Attributes.Width = 170
    '
    'ListView1_EncryptionMethod
    '
    Me.ListView1_EncryptionMethod.Text = "Encryption Method"
    Me.ListView1_EncryptionMethod.Width = 170
    '
    'ListView1_DiskNumber
    '
    Me.ListView1_DiskNumber.Text = "Disk Number"
    Me.ListView1_DiskNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ListView1_DiskNumber.Width = 170
    '
    'ListView1_Comment
    '
    Me.ListView1_Comment.Text = "Comment"
    Me.ListView1_Comment.Width = 170
    '
    'BasicInfoGroupBox
    '
    Me.BasicInfoGroupBox.BackColor = System.Drawing.SystemColors.Control
    Me.BasicInfoGroupBox.Controls.Add(Me.BrowseZipFileButton)
    Me.BasicInfoGroupBox.Controls.Add(Me.ZipFileNameTextBox)
    Me.BasicInfoGroupBox.Controls.Add(Me.ZipFileNameLabel)
    Me.BasicInfoGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BasicInfoGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BasicInfoGroupBox.Location = New System.Drawing.Point(16, 48)
    Me.BasicInfoGroupBox.Name = "BasicInfoGroupBox"
    Me.BasicInfoGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.BasicInfoGroupBox.Size = New System.Drawing.Size(585, 57)
    Me.BasicInfoGroupBox.TabIndex = 1
    Me.BasicInfoGroupBox.TabStop = False
    Me.BasicInfoGroupBox.Text = "Basic Information"
    '
    'BrowseZipFileButton
    '
    Me.BrowseZipFileButton.BackColor = System.Drawing.SystemColors.Control
    Me.BrowseZipFileButton.Cursor = System.Windows.Forms.Cursors.Default
    Me.BrowseZipFileButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BrowseZipFileButton.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BrowseZipFileButton.Location = New System.Drawing.Point(504, 24)
    Me.BrowseZipFileButton.Name = "BrowseZipFileButton"
    Me.BrowseZipFileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.BrowseZipFileButton.Size = New System.Drawing.Size(73, 22)
    Me.BrowseZipFileButton.TabIndex = 4
    Me.BrowseZipFileButton.Text = "Browse..."
    Me.BrowseZipFileButton.UseVisualStyleBackColor = False
    '
    'ZipFileNameTextBox
    '
    Me.ZipFileNameTextBox.AcceptsReturn = True
    Me.ZipFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.ZipFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.ZipFileNameTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZipFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ZipFileNameTextBox.Location = New System.Drawing.Point(80, 24)
    Me.ZipFileNameTextBox.MaxLength = 0
    Me.ZipFileNameTextBox.Name = "ZipFileNameTextBox"
    Me.ZipFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ZipFileNameTextBox.Size = New System.Drawing.Size(425, 20)
    Me.ZipFileNameTextBox.TabIndex = 3
    '
    'ZipFileNameLabel
    '
    Me.ZipFileNameLabel.BackColor = System.Drawing.SystemColors.Control
    Me.ZipFileNameLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.ZipFileNameLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ZipFileNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ZipFileNameLabel.Location = New System.Drawing.Point(8, 25)
    Me.ZipFileNameLabel.Name = "ZipFileNameLabel"
    Me.ZipFileNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ZipFileNameLabel.Size = New System.Drawing.Size(81, 17)
    Me.ZipFileNameLabel.TabIndex = 2
    Me.ZipFileNameLabel.Text = "Zip Filename:"
    '
    'FiltersGroupBox
    '
    Me.FiltersGroupBox.BackColor = System.Drawing.SystemColors.Control
    Me.FiltersGroupBox.Controls.Add(Me.MinDateTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.MinSizeTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.MaxDateTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.MaxSizeTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.RequiredAttributesTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.ExcludedAttributesTextBox)
    Me.FiltersGroupBox.Controls.Add(Me.MinDateLabel)
    Me.FiltersGroupBox.Controls.Add(Me.MinSizeLabel)
    Me.FiltersGroupBox.Controls.Add(Me.MaxDateLabel)
    Me.FiltersGroupBox.Controls.Add(Me.MaxSizeLabel)
    Me.FiltersGroupBox.Controls.Add(Me.RequiredAttributesLabel)
    Me.FiltersGroupBox.Controls.Add(Me.ExcludedAttributesLabel)
    Me.FiltersGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FiltersGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
    Me.FiltersGroupBox.Location = New System.Drawing.Point(16, 112)
    Me.FiltersGroupBox.Name = "FiltersGroupBox"
    Me.FiltersGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.FiltersGroupBox.Size = New System.Drawing.Size(585, 81)
    Me.FiltersGroupBox.TabIndex = 5
    Me.FiltersGroupBox.TabStop = False
    Me.FiltersGroupBox.Text = "Filters"
    '
    'MinDateTextBox
    '
    Me.MinDateTextBox.AcceptsReturn = True
    Me.MinDateTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.MinDateTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.MinDateTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinDateTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.MinDateTextBox.Location = New System.Drawing.Point(80, 24)
    Me.MinDateTextBox.MaxLength = 0
    Me.MinDateTextBox.Name = "MinDateTextBox"
    Me.MinDateTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MinDateTextBox.Size = New System.Drawing.Size(73, 20)
    Me.MinDateTextBox.TabIndex = 7
    '
    'MinSizeTextBox
    '
    Me.MinSizeTextBox.AcceptsReturn = True
    Me.MinSizeTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.MinSizeTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.MinSizeTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinSizeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.MinSizeTextBox.Location = New System.Drawing.Point(222, 24)
    Me.MinSizeTextBox.MaxLength = 0
    Me.MinSizeTextBox.Name = "MinSizeTextBox"
    Me.MinSizeTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MinSizeTextBox.Size = New System.Drawing.Size(73, 20)
    Me.MinSizeTextBox.TabIndex = 11
    Me.MinSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'MaxDateTextBox
    '
    Me.MaxDateTextBox.AcceptsReturn = True
    Me.MaxDateTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.MaxDateTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.MaxDateTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MaxDateTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.MaxDateTextBox.Location = New System.Drawing.Point(80, 48)
    Me.MaxDateTextBox.MaxLength = 0
    Me.MaxDateTextBox.Name = "MaxDateTextBox"
    Me.MaxDateTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MaxDateTextBox.Size = New System.Drawing.Size(73, 20)
    Me.MaxDateTextBox.TabIndex = 9
    '
    'MaxSizeTextBox
    '
    Me.MaxSizeTextBox.AcceptsReturn = True
    Me.MaxSizeTextBox.BackColor = System.Drawing.SystemColors.Window
    Me.MaxSizeTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.MaxSizeTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MaxSizeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
    Me.MaxSizeTextBox.Location = New System.Drawing.Point(222, 48)
    Me.MaxSizeTextBox.MaxLength = 0
    Me.MaxSizeTextBox.Name = "MaxSizeTextBox"
    Me.MaxSizeTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MaxSizeTextBox.Size = New System.Drawing.Size(73, 20)
    Me.MaxSizeTextBox.TabIndex = 13
    Me.MaxSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'MinDateLabel
    '
    Me.MinDateLabel.BackColor = System.Drawing.SystemColors.Control
    Me.MinDateLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.MinDateLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinDateLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.MinDateLabel.Location = New System.Drawing.Point(8, 26)
    Me.MinDateLabel.Name = "MinDateLabel"
    Me.MinDateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MinDateLabel.Size = New System.Drawing.Size(57, 17)
    Me.MinDateLabel.TabIndex = 6
    Me.MinDateLabel.Text = "Min Date:"
    '
    'MinSizeLabel
    '
    Me.MinSizeLabel.BackColor = System.Drawing.SystemColors.Control
    Me.MinSizeLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.MinSizeLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinSizeLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.MinSizeLabel.Location = New System.Drawing.Point(165, 26)
    Me.MinSizeLabel.Name = "MinSizeLabel"
    Me.MinSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MinSizeLabel.Size = New System.Drawing.Size(57, 17)
    Me.MinSizeLabel.TabIndex = 10
    Me.MinSizeLabel.Text = "Min Size:"
    '
    'MaxDateLabel
    '
    Me.MaxDateLabel.BackColor = System.Drawing.SystemColors.Control
    Me.MaxDateLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.MaxDateLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MaxDateLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.MaxDateLabel.Location = New System.Drawing.Point(8, 50)
    Me.MaxDateLabel.Name = "MaxDateLabel"
    Me.MaxDateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MaxDateLabel.Size = New System.Drawing.Size(57, 17)
    Me.MaxDateLabel.TabIndex = 8
    Me.MaxDateLabel.Text = "Max Date:"
    '
    'MaxSizeLabel
    '
    Me.MaxSizeLabel.BackColor = System.Drawing.SystemColors.Control
    Me.MaxSizeLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.MaxSizeLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MaxSizeLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.MaxSizeLabel.Location = New System.Drawing.Point(165, 50)
    Me.MaxSizeLabel.Name = "MaxSizeLabel"
    Me.MaxSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.MaxSizeLabel.Size = New System.Drawing.Size(57, 17)
    Me.MaxSizeLabel.TabIndex = 12
    Me.MaxSizeLabel.Text = "Max Size:"
    '
    'RequiredAttributesLabel
    '
    Me.RequiredAttributesLabel.BackColor = System.Drawing.SystemColors.Control
    Me.RequiredAttributesLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.RequiredAttributesLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RequiredAttributesLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.RequiredAttributesLabel.Location = New System.Drawing.Point(342, 26)
    Me.RequiredAttributesLabel.Name = "RequiredAttributesLabel"
    Me.RequiredAttributesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.RequiredAttributesLabel.Size = New System.Drawing.Size(155, 17)
    Me.RequiredAttributesLabel.TabIndex = 14
    Me.RequiredAttributesLabel.Text = "Required Attributes (RHSAD):"
    '
    'ExcludedAttributesLabel
    '
    Me.ExcludedAttributesLabel.BackColor = System.Drawing.SystemColors.Control
    Me.ExcludedAttributesLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.ExcludedAttributesLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExcludedAttributesLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ExcludedAttributesLabel.Location = New System.Drawing.Point(342, 50)
    Me.ExcludedAttributesLabel.Name = "ExcludedAttributesLabel"
    Me.ExcludedAttributesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ExcludedAttributesLabel.Size = New System.Drawing.Size(152, 20)
    Me.ExcludedAttributesLabel.TabIndex = 16
    Me.ExcludedAttributesLabel.Text = "Excluded Attributes (RHSAD):"
    '
    'ListButton
    '
    Me.ListButton.BackColor = System.Drawing.SystemColors.Control
    Me.ListButton.Cursor = System.Windows.Forms.Cursors.Default
    Me.ListButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ListButton.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ListButton.Location = New System.Drawing.Point(512, 364)
    Me.ListButton.Name = "ListButton"
    Me.ListButton.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ListButton.Size = New System.Drawing.Size(89, 21)
    Me.ListButton.TabIndex = 20
    Me.ListButton.Text = "&List"
    Me.ListButton.UseVisualStyleBackColor = False
    '
    'TitleLabel
    '
    Me.TitleLabel.BackColor = System.Drawing.SystemColors.Control
    Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
    Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleLabel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
    Me.TitleLabel.Name = "TitleLabel"
    Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TitleLabel.Size = New System.Drawing.Size(185, 25)
    Me.TitleLabel.TabIndex = 0
    Me.TitleLabel.Text = "Listing Example"
    '
    'DllListForm
    '
    Me.AcceptButton = Me.ListButton
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(618, 394)
    Me.Controls.Add(Me.ResultsGroupBox)
    Me.Controls.Add(Me.BasicInfoGroupBox)
    Me.Controls.Add(Me.FiltersGroupBox)
    Me.Controls.Add(Me.ListButton)
    Me.Controls.Add(Me.TitleLabel)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(4, 25)
    Me.MaximizeBox = False
    Me.Name = "DllListForm"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text = "Listing Example"
    Me.ResultsGroupBox.ResumeLayout(False)
    Me.BasicInfoGroupBox.ResumeLayout(False)
    Me.BasicInfoGroupBox.PerformLayout()
    Me.FiltersGroupBox.ResumeLayout(False)
    Me.FiltersGroupBox.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Public WithEvents RequiredAttributesTextBox As System.Windows.Forms.TextBox
  Public WithEvents ExcludedAttributesTextBox As System.Windows.Forms.TextBox
  Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
  Public WithEvents ResultsListView As System.Windows.Forms.ListView
  Public WithEvents BrowseZipFileButton As System.Windows.Forms.Button
  Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
  Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
  Public WithEvents BasicInfoGroupBox As System.Windows.Forms.GroupBox
  Public WithEvents MinDateTextBox As System.Windows.Forms.TextBox
  Public WithEvents MinSizeTextBox As System.Windows.Forms.TextBox
  Public WithEvents MaxDateTextBox As System.Windows.Forms.TextBox
  Public WithEvents MaxSizeTextBox As System.Windows.Forms.TextBox
  Public WithEvents MinDateLabel As System.Windows.Forms.Label
  Public WithEvents MinSizeLabel As System.Windows.Forms.Label
  Public WithEvents MaxDateLabel As System.Windows.Forms.Label
  Public WithEvents MaxSizeLabel As System.Windows.Forms.Label
  Public WithEvents RequiredAttributesLabel As System.Windows.Forms.Label
  Public WithEvents ExcludedAttributesLabel As System.Windows.Forms.Label
  Public WithEvents FiltersGroupBox As System.Windows.Forms.GroupBox
  Public WithEvents ListButton As System.Windows.Forms.Button
  Public WithEvents TitleLabel As System.Windows.Forms.Label
  Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
  Public WithEvents ListView1_CompressionMethod As System.Windows.Forms.ColumnHeader
#End Region
End Class
End Namespace

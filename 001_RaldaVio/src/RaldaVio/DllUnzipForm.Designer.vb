Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DllUnzipForm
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
	Public WithEvents UnzipButton As System.Windows.Forms.Button
	Public WithEvents FilesToProcessTextBox As System.Windows.Forms.TextBox
	Public WithEvents DestinationFolderTextBox As System.Windows.Forms.TextBox
	Public WithEvents ClearFilesToProcessButton As System.Windows.Forms.Button
	Public WithEvents BrowseZipFileButton As System.Windows.Forms.Button
	Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
	Public WithEvents DestinationFolderLabel As System.Windows.Forms.Label
	Public WithEvents FilesToProcessLabel As System.Windows.Forms.Label
	Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
	Public WithEvents BasicGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents MinDateTextBox As System.Windows.Forms.TextBox
	Public WithEvents MinSizeTextBox As System.Windows.Forms.TextBox
	Public WithEvents MaxDateTextBox As System.Windows.Forms.TextBox
	Public WithEvents MaxSizeTextBox As System.Windows.Forms.TextBox
	Public WithEvents RequiredAttributesTextBox As System.Windows.Forms.TextBox
	Public WithEvents ExcludedAttributesTextBox As System.Windows.Forms.TextBox
	Public WithEvents ExcludeExistingCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents ExcludeNotExistingCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents ExcludeOlderDateCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents MinDateLabel As System.Windows.Forms.Label
	Public WithEvents MinSizeLabel As System.Windows.Forms.Label
	Public WithEvents MaxDateLabel As System.Windows.Forms.Label
	Public WithEvents MaxSizeLabel As System.Windows.Forms.Label
	Public WithEvents RequiredAttributesLabel As System.Windows.Forms.Label
	Public WithEvents ExcludedAttributesLabel As System.Windows.Forms.Label
	Public WithEvents FiltersGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents PasswordTextBox As System.Windows.Forms.TextBox
	Public WithEvents PasswordLabel As System.Windows.Forms.Label
	Public WithEvents EncryptionGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
	Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllUnzipForm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.RequiredAttributesTextBox = New System.Windows.Forms.TextBox
		Me.ExcludedAttributesTextBox = New System.Windows.Forms.TextBox
		Me.UnzipButton = New System.Windows.Forms.Button
		Me.BasicGroupBox = New System.Windows.Forms.GroupBox
		Me.BrowseDestinationFolderButton = New System.Windows.Forms.Button
		Me.PreservePathsCheckBox = New System.Windows.Forms.CheckBox
		Me.FilesToProcessTextBox = New System.Windows.Forms.TextBox
		Me.DestinationFolderTextBox = New System.Windows.Forms.TextBox
		Me.ClearFilesToProcessButton = New System.Windows.Forms.Button
		Me.BrowseZipFileButton = New System.Windows.Forms.Button
		Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
		Me.DestinationFolderLabel = New System.Windows.Forms.Label
		Me.FilesToProcessLabel = New System.Windows.Forms.Label
		Me.ZipFileNameLabel = New System.Windows.Forms.Label
		Me.FiltersGroupBox = New System.Windows.Forms.GroupBox
		Me.MinDateTextBox = New System.Windows.Forms.TextBox
		Me.MinSizeTextBox = New System.Windows.Forms.TextBox
		Me.MaxDateTextBox = New System.Windows.Forms.TextBox
		Me.MaxSizeTextBox = New System.Windows.Forms.TextBox
		Me.ExcludeExistingCheckBox = New System.Windows.Forms.CheckBox
		Me.ExcludeNotExistingCheckBox = New System.Windows.Forms.CheckBox
		Me.ExcludeOlderDateCheckBox = New System.Windows.Forms.CheckBox
		Me.MinDateLabel = New System.Windows.Forms.Label
		Me.MinSizeLabel = New System.Windows.Forms.Label
		Me.MaxDateLabel = New System.Windows.Forms.Label
		Me.MaxSizeLabel = New System.Windows.Forms.Label
		Me.RequiredAttributesLabel = New System.Windows.Forms.Label
		Me.ExcludedAttributesLabel = New System.Windows.Forms.Label
		Me.EncryptionGroupBox = New System.Windows.Forms.GroupBox
		Me.PasswordTextBox = New System.Windows.Forms.TextBox
		Me.PasswordLabel = New System.Windows.Forms.Label
		Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
		Me.ResultsTextBox = New System.Windows.Forms.TextBox
		Me.TitleLabel = New System.Windows.Forms.Label
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.BasicGroupBox.SuspendLayout()
		Me.FiltersGroupBox.SuspendLayout()
		Me.EncryptionGroupBox.SuspendLayout()
		Me.ResultsGroupBox.SuspendLayout()
		Me.SuspendLayout()
		Me.RequiredAttributesTextBox.AcceptsReturn = True
		Me.RequiredAttributesTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.RequiredAttributesTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RequiredAttributesTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RequiredAttributesTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RequiredAttributesTextBox.Location = New System.Drawing.Point(504, 24)
		Me.RequiredAttributesTextBox.MaxLength = 0
		Me.RequiredAttributesTextBox.Name = "RequiredAttributesTextBox"
		Me.RequiredAttributesTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RequiredAttributesTextBox.Size = New System.Drawing.Size(73, 20)
		Me.RequiredAttributesTextBox.TabIndex = 26
		Me.ToolTip1.SetToolTip(Me.RequiredAttributesTextBox, "Enter attributes using the mask RHSAD")
		Me.ExcludedAttributesTextBox.AcceptsReturn = True
		Me.ExcludedAttributesTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.ExcludedAttributesTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ExcludedAttributesTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExcludedAttributesTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ExcludedAttributesTextBox.Location = New System.Drawing.Point(504, 48)
		Me.ExcludedAttributesTextBox.MaxLength = 0
		Me.ExcludedAttributesTextBox.Name = "ExcludedAttributesTextBox"
		Me.ExcludedAttributesTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExcludedAttributesTextBox.Size = New System.Drawing.Size(73, 20)
		Me.ExcludedAttributesTextBox.TabIndex = 28
		Me.ToolTip1.SetToolTip(Me.ExcludedAttributesTextBox, "Enter attributes using the mask RHSAD")
		Me.UnzipButton.BackColor = System.Drawing.SystemColors.Control
		Me.UnzipButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.UnzipButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UnzipButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UnzipButton.Location = New System.Drawing.Point(512, 540)
		Me.UnzipButton.Name = "UnzipButton"
		Me.UnzipButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UnzipButton.Size = New System.Drawing.Size(89, 21)
		Me.UnzipButton.TabIndex = 34
		Me.UnzipButton.Text = "&Unzip"
		Me.UnzipButton.UseVisualStyleBackColor = False
		Me.BasicGroupBox.BackColor = System.Drawing.SystemColors.Control
		Me.BasicGroupBox.Controls.Add(Me.BrowseDestinationFolderButton)
		Me.BasicGroupBox.Controls.Add(Me.PreservePathsCheckBox)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessTextBox)
		Me.BasicGroupBox.Controls.Add(Me.DestinationFolderTextBox)
		Me.BasicGroupBox.Controls.Add(Me.ClearFilesToProcessButton)
		Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileButton)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
		Me.BasicGroupBox.Controls.Add(Me.DestinationFolderLabel)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessLabel)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
		Me.BasicGroupBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BasicGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BasicGroupBox.Location = New System.Drawing.Point(16, 48)
		Me.BasicGroupBox.Name = "BasicGroupBox"
		Me.BasicGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BasicGroupBox.Size = New System.Drawing.Size(585, 175)
		Me.BasicGroupBox.TabIndex = 2
		Me.BasicGroupBox.TabStop = False
		Me.BasicGroupBox.Text = "Basic Information"
		Me.BrowseDestinationFolderButton.BackColor = System.Drawing.SystemColors.Control
		Me.BrowseDestinationFolderButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.BrowseDestinationFolderButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BrowseDestinationFolderButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BrowseDestinationFolderButton.Location = New System.Drawing.Point(504, 56)
		Me.BrowseDestinationFolderButton.Name = "BrowseDestinationFolderButton"
		Me.BrowseDestinationFolderButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrowseDestinationFolderButton.Size = New System.Drawing.Size(73, 22)
		Me.BrowseDestinationFolderButton.TabIndex = 8
		Me.BrowseDestinationFolderButton.Text = "Browse..."
		Me.BrowseDestinationFolderButton.UseVisualStyleBackColor = False
		Me.PreservePathsCheckBox.AutoSize = True
		Me.PreservePathsCheckBox.Checked = True
		Me.PreservePathsCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
		Me.PreservePathsCheckBox.Location = New System.Drawing.Point(11, 148)
		Me.PreservePathsCheckBox.Name = "PreservePathsCheckBox"
		Me.PreservePathsCheckBox.Size = New System.Drawing.Size(100, 18)
		Me.PreservePathsCheckBox.TabIndex = 12
		Me.PreservePathsCheckBox.Text = "Preserve Paths"
		Me.PreservePathsCheckBox.UseVisualStyleBackColor = True
		Me.FilesToProcessTextBox.AcceptsReturn = True
		Me.FilesToProcessTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.FilesToProcessTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FilesToProcessTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FilesToProcessTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FilesToProcessTextBox.Location = New System.Drawing.Point(88, 88)
		Me.FilesToProcessTextBox.MaxLength = 0
		Me.FilesToProcessTextBox.Multiline = True
		Me.FilesToProcessTextBox.Name = "FilesToProcessTextBox"
		Me.FilesToProcessTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FilesToProcessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.FilesToProcessTextBox.Size = New System.Drawing.Size(417, 49)
		Me.FilesToProcessTextBox.TabIndex = 10
		Me.DestinationFolderTextBox.AcceptsReturn = True
		Me.DestinationFolderTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.DestinationFolderTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.DestinationFolderTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DestinationFolderTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DestinationFolderTextBox.Location = New System.Drawing.Point(88, 56)
		Me.DestinationFolderTextBox.MaxLength = 0
		Me.DestinationFolderTextBox.Name = "DestinationFolderTextBox"
		Me.DestinationFolderTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DestinationFolderTextBox.Size = New System.Drawing.Size(417, 20)
		Me.DestinationFolderTextBox.TabIndex = 7
		Me.DestinationFolderTextBox.Text = "C:\"
		Me.ClearFilesToProcessButton.BackColor = System.Drawing.SystemColors.Control
		Me.ClearFilesToProcessButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.ClearFilesToProcessButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ClearFilesToProcessButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ClearFilesToProcessButton.Location = New System.Drawing.Point(504, 88)
		Me.ClearFilesToProcessButton.Name = "ClearFilesToProcessButton"
		Me.ClearFilesToProcessButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ClearFilesToProcessButton.Size = New System.Drawing.Size(73, 22)
		Me.ClearFilesToProcessButton.TabIndex = 11
		Me.ClearFilesToProcessButton.Text = "Clear"
		Me.ClearFilesToProcessButton.UseVisualStyleBackColor = False
		Me.BrowseZipFileButton.BackColor = System.Drawing.SystemColors.Control
		Me.BrowseZipFileButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.BrowseZipFileButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BrowseZipFileButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BrowseZipFileButton.Location = New System.Drawing.Point(504, 24)
		Me.BrowseZipFileButton.Name = "BrowseZipFileButton"
		Me.BrowseZipFileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrowseZipFileButton.Size = New System.Drawing.Size(73, 22)
		Me.BrowseZipFileButton.TabIndex = 5
		Me.BrowseZipFileButton.Text = "Browse..."
		Me.BrowseZipFileButton.UseVisualStyleBackColor = False
		Me.ZipFileNameTextBox.AcceptsReturn = True
		Me.ZipFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.ZipFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ZipFileNameTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZipFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ZipFileNameTextBox.Location = New System.Drawing.Point(88, 24)
		Me.ZipFileNameTextBox.MaxLength = 0
		Me.ZipFileNameTextBox.Name = "ZipFileNameTextBox"
		Me.ZipFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZipFileNameTextBox.Size = New System.Drawing.Size(417, 20)
		Me.ZipFileNameTextBox.TabIndex = 4
		Me.DestinationFolderLabel.BackColor = System.Drawing.SystemColors.Control
		Me.DestinationFolderLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.DestinationFolderLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DestinationFolderLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DestinationFolderLabel.Location = New System.Drawing.Point(8, 50)
		Me.DestinationFolderLabel.Name = "DestinationFolderLabel"
		Me.DestinationFolderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DestinationFolderLabel.Size = New System.Drawing.Size(73, 34)
		Me.DestinationFolderLabel.TabIndex = 6
		Me.DestinationFolderLabel.Text = "Destination Folder:"
		Me.FilesToProcessLabel.BackColor = System.Drawing.SystemColors.Control
		Me.FilesToProcessLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.FilesToProcessLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FilesToProcessLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FilesToProcessLabel.Location = New System.Drawing.Point(8, 88)
		Me.FilesToProcessLabel.Name = "FilesToProcessLabel"
		Me.FilesToProcessLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FilesToProcessLabel.Size = New System.Drawing.Size(73, 33)
		Me.FilesToProcessLabel.TabIndex = 9
		Me.FilesToProcessLabel.Text = "Files to Process:"
		Me.ZipFileNameLabel.BackColor = System.Drawing.SystemColors.Control
		Me.ZipFileNameLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ZipFileNameLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZipFileNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ZipFileNameLabel.Location = New System.Drawing.Point(8, 25)
		Me.ZipFileNameLabel.Name = "ZipFileNameLabel"
		Me.ZipFileNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZipFileNameLabel.Size = New System.Drawing.Size(81, 17)
		Me.ZipFileNameLabel.TabIndex = 3
		Me.ZipFileNameLabel.Text = "Zip Filename:"
		Me.FiltersGroupBox.BackColor = System.Drawing.SystemColors.Control
		Me.FiltersGroupBox.Controls.Add(Me.MinDateTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.MinSizeTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.MaxDateTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.MaxSizeTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.RequiredAttributesTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.ExcludedAttributesTextBox)
		Me.FiltersGroupBox.Controls.Add(Me.ExcludeExistingCheckBox)
		Me.FiltersGroupBox.Controls.Add(Me.ExcludeNotExistingCheckBox)
		Me.FiltersGroupBox.Controls.Add(Me.ExcludeOlderDateCheckBox)
		Me.FiltersGroupBox.Controls.Add(Me.MinDateLabel)
		Me.FiltersGroupBox.Controls.Add(Me.MinSizeLabel)
		Me.FiltersGroupBox.Controls.Add(Me.MaxDateLabel)
		Me.FiltersGroupBox.Controls.Add(Me.MaxSizeLabel)
		Me.FiltersGroupBox.Controls.Add(Me.RequiredAttributesLabel)
		Me.FiltersGroupBox.Controls.Add(Me.ExcludedAttributesLabel)
		Me.FiltersGroupBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FiltersGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FiltersGroupBox.Location = New System.Drawing.Point(16, 292)
		Me.FiltersGroupBox.Name = "FiltersGroupBox"
		Me.FiltersGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FiltersGroupBox.Size = New System.Drawing.Size(585, 113)
		Me.FiltersGroupBox.TabIndex = 16
		Me.FiltersGroupBox.TabStop = False
		Me.FiltersGroupBox.Text = "Filters"
		Me.MinDateTextBox.AcceptsReturn = True
		Me.MinDateTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.MinDateTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MinDateTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MinDateTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MinDateTextBox.Location = New System.Drawing.Point(88, 24)
		Me.MinDateTextBox.MaxLength = 0
		Me.MinDateTextBox.Name = "MinDateTextBox"
		Me.MinDateTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MinDateTextBox.Size = New System.Drawing.Size(73, 20)
		Me.MinDateTextBox.TabIndex = 18
		Me.MinSizeTextBox.AcceptsReturn = True
		Me.MinSizeTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.MinSizeTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MinSizeTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MinSizeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MinSizeTextBox.Location = New System.Drawing.Point(256, 24)
		Me.MinSizeTextBox.MaxLength = 0
		Me.MinSizeTextBox.Name = "MinSizeTextBox"
		Me.MinSizeTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MinSizeTextBox.Size = New System.Drawing.Size(73, 20)
		Me.MinSizeTextBox.TabIndex = 22
		Me.MinSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MaxDateTextBox.AcceptsReturn = True
		Me.MaxDateTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.MaxDateTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MaxDateTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxDateTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MaxDateTextBox.Location = New System.Drawing.Point(88, 48)
		Me.MaxDateTextBox.MaxLength = 0
		Me.MaxDateTextBox.Name = "MaxDateTextBox"
		Me.MaxDateTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MaxDateTextBox.Size = New System.Drawing.Size(73, 20)
		Me.MaxDateTextBox.TabIndex = 20
		Me.MaxSizeTextBox.AcceptsReturn = True
		Me.MaxSizeTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.MaxSizeTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MaxSizeTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxSizeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MaxSizeTextBox.Location = New System.Drawing.Point(256, 48)
		Me.MaxSizeTextBox.MaxLength = 0
		Me.MaxSizeTextBox.Name = "MaxSizeTextBox"
		Me.MaxSizeTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MaxSizeTextBox.Size = New System.Drawing.Size(73, 20)
		Me.MaxSizeTextBox.TabIndex = 24
		Me.MaxSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ExcludeExistingCheckBox.BackColor = System.Drawing.SystemColors.Control
		Me.ExcludeExistingCheckBox.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExcludeExistingCheckBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExcludeExistingCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExcludeExistingCheckBox.Location = New System.Drawing.Point(11, 80)
		Me.ExcludeExistingCheckBox.Name = "ExcludeExistingCheckBox"
		Me.ExcludeExistingCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExcludeExistingCheckBox.Size = New System.Drawing.Size(105, 17)
		Me.ExcludeExistingCheckBox.TabIndex = 29
		Me.ExcludeExistingCheckBox.Text = "Exclude existing"
		Me.ExcludeExistingCheckBox.UseVisualStyleBackColor = False
		Me.ExcludeNotExistingCheckBox.BackColor = System.Drawing.SystemColors.Control
		Me.ExcludeNotExistingCheckBox.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExcludeNotExistingCheckBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExcludeNotExistingCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExcludeNotExistingCheckBox.Location = New System.Drawing.Point(187, 80)
		Me.ExcludeNotExistingCheckBox.Name = "ExcludeNotExistingCheckBox"
		Me.ExcludeNotExistingCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExcludeNotExistingCheckBox.Size = New System.Drawing.Size(129, 17)
		Me.ExcludeNotExistingCheckBox.TabIndex = 30
		Me.ExcludeNotExistingCheckBox.Text = "Exclude not existing"
		Me.ExcludeNotExistingCheckBox.UseVisualStyleBackColor = False
		Me.ExcludeOlderDateCheckBox.BackColor = System.Drawing.SystemColors.Control
		Me.ExcludeOlderDateCheckBox.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExcludeOlderDateCheckBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExcludeOlderDateCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExcludeOlderDateCheckBox.Location = New System.Drawing.Point(356, 80)
		Me.ExcludeOlderDateCheckBox.Name = "ExcludeOlderDateCheckBox"
		Me.ExcludeOlderDateCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExcludeOlderDateCheckBox.Size = New System.Drawing.Size(209, 17)
		Me.ExcludeOlderDateCheckBox.TabIndex = 31
		Me.ExcludeOlderDateCheckBox.Text = "Exclude if older date"
		Me.ExcludeOlderDateCheckBox.UseVisualStyleBackColor = False
		Me.MinDateLabel.BackColor = System.Drawing.SystemColors.Control
		Me.MinDateLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MinDateLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MinDateLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MinDateLabel.Location = New System.Drawing.Point(8, 24)
		Me.MinDateLabel.Name = "MinDateLabel"
		Me.MinDateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MinDateLabel.Size = New System.Drawing.Size(57, 17)
		Me.MinDateLabel.TabIndex = 17
		Me.MinDateLabel.Text = "Min Date:"
		Me.MinSizeLabel.BackColor = System.Drawing.SystemColors.Control
		Me.MinSizeLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MinSizeLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MinSizeLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MinSizeLabel.Location = New System.Drawing.Point(184, 24)
		Me.MinSizeLabel.Name = "MinSizeLabel"
		Me.MinSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MinSizeLabel.Size = New System.Drawing.Size(57, 17)
		Me.MinSizeLabel.TabIndex = 21
		Me.MinSizeLabel.Text = "Min Size:"
		Me.MaxDateLabel.BackColor = System.Drawing.SystemColors.Control
		Me.MaxDateLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MaxDateLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxDateLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MaxDateLabel.Location = New System.Drawing.Point(8, 48)
		Me.MaxDateLabel.Name = "MaxDateLabel"
		Me.MaxDateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MaxDateLabel.Size = New System.Drawing.Size(57, 17)
		Me.MaxDateLabel.TabIndex = 19
		Me.MaxDateLabel.Text = "Max Date:"
		Me.MaxSizeLabel.BackColor = System.Drawing.SystemColors.Control
		Me.MaxSizeLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.MaxSizeLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxSizeLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MaxSizeLabel.Location = New System.Drawing.Point(184, 48)
		Me.MaxSizeLabel.Name = "MaxSizeLabel"
		Me.MaxSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MaxSizeLabel.Size = New System.Drawing.Size(57, 17)
		Me.MaxSizeLabel.TabIndex = 23
		Me.MaxSizeLabel.Text = "Max Size:"
		Me.RequiredAttributesLabel.BackColor = System.Drawing.SystemColors.Control
		Me.RequiredAttributesLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.RequiredAttributesLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RequiredAttributesLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RequiredAttributesLabel.Location = New System.Drawing.Point(353, 24)
		Me.RequiredAttributesLabel.Name = "RequiredAttributesLabel"
		Me.RequiredAttributesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RequiredAttributesLabel.Size = New System.Drawing.Size(152, 17)
		Me.RequiredAttributesLabel.TabIndex = 25
		Me.RequiredAttributesLabel.Text = "Required Attributes (RHSAD):"
		Me.ExcludedAttributesLabel.BackColor = System.Drawing.SystemColors.Control
		Me.ExcludedAttributesLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExcludedAttributesLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExcludedAttributesLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExcludedAttributesLabel.Location = New System.Drawing.Point(353, 48)
		Me.ExcludedAttributesLabel.Name = "ExcludedAttributesLabel"
		Me.ExcludedAttributesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExcludedAttributesLabel.Size = New System.Drawing.Size(152, 20)
		Me.ExcludedAttributesLabel.TabIndex = 27
		Me.ExcludedAttributesLabel.Text = "Excluded Attributes (RHSAD):"
		Me.EncryptionGroupBox.BackColor = System.Drawing.SystemColors.Control
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordTextBox)
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordLabel)
		Me.EncryptionGroupBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EncryptionGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EncryptionGroupBox.Location = New System.Drawing.Point(16, 229)
		Me.EncryptionGroupBox.Name = "EncryptionGroupBox"
		Me.EncryptionGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EncryptionGroupBox.Size = New System.Drawing.Size(585, 57)
		Me.EncryptionGroupBox.TabIndex = 13
		Me.EncryptionGroupBox.TabStop = False
		Me.EncryptionGroupBox.Text = "Encryption"
		Me.PasswordTextBox.AcceptsReturn = True
		Me.PasswordTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.PasswordTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PasswordTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasswordTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PasswordTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.PasswordTextBox.Location = New System.Drawing.Point(88, 24)
		Me.PasswordTextBox.MaxLength = 0
		Me.PasswordTextBox.Name = "PasswordTextBox"
		Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.PasswordTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasswordTextBox.Size = New System.Drawing.Size(489, 20)
		Me.PasswordTextBox.TabIndex = 15
		Me.PasswordLabel.BackColor = System.Drawing.SystemColors.Control
		Me.PasswordLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PasswordLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasswordLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PasswordLabel.Location = New System.Drawing.Point(8, 24)
		Me.PasswordLabel.Name = "PasswordLabel"
		Me.PasswordLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasswordLabel.Size = New System.Drawing.Size(57, 17)
		Me.PasswordLabel.TabIndex = 14
		Me.PasswordLabel.Text = "Password:"
		Me.ResultsGroupBox.BackColor = System.Drawing.SystemColors.Control
		Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
		Me.ResultsGroupBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ResultsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 411)
		Me.ResultsGroupBox.Name = "ResultsGroupBox"
		Me.ResultsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 121)
		Me.ResultsGroupBox.TabIndex = 32
		Me.ResultsGroupBox.TabStop = False
		Me.ResultsGroupBox.Text = "Results"
		Me.ResultsTextBox.AcceptsReturn = True
		Me.ResultsTextBox.BackColor = System.Drawing.SystemColors.Window
		Me.ResultsTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ResultsTextBox.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ResultsTextBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ResultsTextBox.Location = New System.Drawing.Point(8, 16)
		Me.ResultsTextBox.MaxLength = 0
		Me.ResultsTextBox.Multiline = True
		Me.ResultsTextBox.Name = "ResultsTextBox"
		Me.ResultsTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.ResultsTextBox.Size = New System.Drawing.Size(569, 97)
		Me.ResultsTextBox.TabIndex = 33
		Me.TitleLabel.BackColor = System.Drawing.SystemColors.Control
		Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TitleLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
		Me.TitleLabel.Name = "TitleLabel"
		Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TitleLabel.Size = New System.Drawing.Size(185, 25)
		Me.TitleLabel.TabIndex = 0
		Me.TitleLabel.Text = "Unzipping Example"
		Me.AcceptButton = Me.UnzipButton
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(618, 570)
		Me.Controls.Add(Me.UnzipButton)
		Me.Controls.Add(Me.BasicGroupBox)
		Me.Controls.Add(Me.FiltersGroupBox)
		Me.Controls.Add(Me.EncryptionGroupBox)
		Me.Controls.Add(Me.ResultsGroupBox)
		Me.Controls.Add(Me.TitleLabel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 25)
		Me.MaximizeBox = False
		Me.Name = "DllUnzipForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Unzipping Example"
		Me.BasicGroupBox.ResumeLayout(False)
		Me.BasicGroupBox.PerformLayout()
		Me.FiltersGroupBox.ResumeLayout(False)
		Me.FiltersGroupBox.PerformLayout()
		Me.EncryptionGroupBox.ResumeLayout(False)
		Me.EncryptionGroupBox.PerformLayout()
		Me.ResultsGroupBox.ResumeLayout(False)
		Me.ResultsGroupBox.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents PreservePathsCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents BrowseDestinationFolderButton As System.Windows.Forms.Button
#End Region 
End Class
End Namespace

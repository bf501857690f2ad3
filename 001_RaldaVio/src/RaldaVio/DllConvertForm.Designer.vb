Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DllConvertForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents SfxRunAfterTextBox As System.Windows.Forms.TextBox
    Public WithEvents SfxReadmeFileTextBox As System.Windows.Forms.TextBox
    Public WithEvents SfxDestinationFolderTextBox As System.Windows.Forms.TextBox
    Public WithEvents SfxAboutMessageTextBox As System.Windows.Forms.TextBox
    Public WithEvents SfxStartupMessageTextBox As System.Windows.Forms.TextBox
    Public WithEvents SfxRunAfterLabel As System.Windows.Forms.Label
    Public WithEvents SfxReadMeFileLabel As System.Windows.Forms.Label
    Public WithEvents SfxAboutMessageLabel As System.Windows.Forms.Label
    Public WithEvents SfxStartupMessageLabel As System.Windows.Forms.Label
    Public WithEvents SfxDestinationFolderLabel As System.Windows.Forms.Label
    Public WithEvents SfxOptionsGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents ConvertButton As System.Windows.Forms.Button
    Public WithEvents ConversionTypeComboBox As System.Windows.Forms.ComboBox
    Public WithEvents BrowseSfxFileNameButton As System.Windows.Forms.Button
    Public WithEvents SfxFileNameTextBox As System.Windows.Forms.TextBox
    Public WithEvents BrowseZipFileNameButton As System.Windows.Forms.Button
    Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
    Public WithEvents ConversionTypeLabel As System.Windows.Forms.Label
    Public WithEvents SfxFileNameLabel As System.Windows.Forms.Label
    Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
    Public WithEvents BasicGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
    Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents TitleLabel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllConvertForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SfxOptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.SfxRequireAdminCheckBox = New System.Windows.Forms.CheckBox
        Me.SfxRunAfterTextBox = New System.Windows.Forms.TextBox
        Me.SfxReadmeFileTextBox = New System.Windows.Forms.TextBox
        Me.SfxDestinationFolderTextBox = New System.Windows.Forms.TextBox
        Me.SfxAboutMessageTextBox = New System.Windows.Forms.TextBox
        Me.SfxStartupMessageTextBox = New System.Windows.Forms.TextBox
        Me.SfxRunAfterLabel = New System.Windows.Forms.Label
        Me.SfxReadMeFileLabel = New System.Windows.Forms.Label
        Me.SfxAboutMessageLabel = New System.Windows.Forms.Label
        Me.SfxStartupMessageLabel = New System.Windows.Forms.Label
        Me.SfxDestinationFolderLabel = New System.Windows.Forms.Label
        Me.ConvertButton = New System.Windows.Forms.Button
        Me.BasicGroupBox = New System.Windows.Forms.GroupBox
        Me.ConversionTypeComboBox = New System.Windows.Forms.ComboBox
        Me.BrowseSfxFileNameButton = New System.Windows.Forms.Button
        Me.SfxFileNameTextBox = New System.Windows.Forms.TextBox
        Me.BrowseZipFileNameButton = New System.Windows.Forms.Button
        Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
        Me.ConversionTypeLabel = New System.Windows.Forms.Label
        Me.SfxFileNameLabel = New System.Windows.Forms.Label
        Me.ZipFileNameLabel = New System.Windows.Forms.Label
        Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
        Me.ResultsTextBox = New System.Windows.Forms.TextBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MultiVolumeOptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.SplitSizeLabel = New System.Windows.Forms.Label
        Me.SplitSizeTextBox = New System.Windows.Forms.TextBox
        Me.SfxOptionsGroupBox.SuspendLayout()
        Me.BasicGroupBox.SuspendLayout()
        Me.ResultsGroupBox.SuspendLayout()
        Me.MultiVolumeOptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'SfxOptionsGroupBox
        '
        Me.SfxOptionsGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxRequireAdminCheckBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxRunAfterTextBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxReadmeFileTextBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxDestinationFolderTextBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxAboutMessageTextBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxStartupMessageTextBox)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxRunAfterLabel)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxReadMeFileLabel)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxAboutMessageLabel)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxStartupMessageLabel)
        Me.SfxOptionsGroupBox.Controls.Add(Me.SfxDestinationFolderLabel)
        Me.SfxOptionsGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxOptionsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxOptionsGroupBox.Location = New System.Drawing.Point(16, 172)
        Me.SfxOptionsGroupBox.Name = "SfxOptionsGroupBox"
        Me.SfxOptionsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxOptionsGroupBox.Size = New System.Drawing.Size(585, 233)
        Me.SfxOptionsGroupBox.TabIndex = 12
        Me.SfxOptionsGroupBox.TabStop = False
        Me.SfxOptionsGroupBox.Text = "Self Extract Options"
        '
        'SfxRequireAdminCheckBox
        '
        Me.SfxRequireAdminCheckBox.AutoSize = True
        Me.SfxRequireAdminCheckBox.Location = New System.Drawing.Point(11, 210)
        Me.SfxRequireAdminCheckBox.Name = "SfxRequireAdminCheckBox"
        Me.SfxRequireAdminCheckBox.Size = New System.Drawing.Size(388, 18)
        Me.SfxRequireAdminCheckBox.TabIndex = 23
        Me.SfxRequireAdminCheckBox.Text = "SFX archive required administrative privileges in Windows Vista and higher"
        Me.SfxRequireAdminCheckBox.UseVisualStyleBackColor = True
        '
        'SfxRunAfterTextBox
        '
        Me.SfxRunAfterTextBox.AcceptsReturn = True
        Me.SfxRunAfterTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxRunAfterTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxRunAfterTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxRunAfterTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxRunAfterTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SfxRunAfterTextBox.Location = New System.Drawing.Point(227, 184)
        Me.SfxRunAfterTextBox.MaxLength = 0
        Me.SfxRunAfterTextBox.Name = "SfxRunAfterTextBox"
        Me.SfxRunAfterTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxRunAfterTextBox.Size = New System.Drawing.Size(350, 20)
        Me.SfxRunAfterTextBox.TabIndex = 22
        '
        'SfxReadmeFileTextBox
        '
        Me.SfxReadmeFileTextBox.AcceptsReturn = True
        Me.SfxReadmeFileTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxReadmeFileTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxReadmeFileTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxReadmeFileTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxReadmeFileTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SfxReadmeFileTextBox.Location = New System.Drawing.Point(227, 152)
        Me.SfxReadmeFileTextBox.MaxLength = 0
        Me.SfxReadmeFileTextBox.Multiline = True
        Me.SfxReadmeFileTextBox.Name = "SfxReadmeFileTextBox"
        Me.SfxReadmeFileTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxReadmeFileTextBox.Size = New System.Drawing.Size(350, 19)
        Me.SfxReadmeFileTextBox.TabIndex = 20
        '
        'SfxDestinationFolderTextBox
        '
        Me.SfxDestinationFolderTextBox.AcceptsReturn = True
        Me.SfxDestinationFolderTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxDestinationFolderTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxDestinationFolderTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxDestinationFolderTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxDestinationFolderTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SfxDestinationFolderTextBox.Location = New System.Drawing.Point(227, 24)
        Me.SfxDestinationFolderTextBox.MaxLength = 0
        Me.SfxDestinationFolderTextBox.Name = "SfxDestinationFolderTextBox"
        Me.SfxDestinationFolderTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxDestinationFolderTextBox.Size = New System.Drawing.Size(350, 20)
        Me.SfxDestinationFolderTextBox.TabIndex = 14
        Me.SfxDestinationFolderTextBox.Text = "C:\"
        '
        'SfxAboutMessageTextBox
        '
        Me.SfxAboutMessageTextBox.AcceptsReturn = True
        Me.SfxAboutMessageTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxAboutMessageTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxAboutMessageTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxAboutMessageTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxAboutMessageTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SfxAboutMessageTextBox.Location = New System.Drawing.Point(227, 104)
        Me.SfxAboutMessageTextBox.MaxLength = 0
        Me.SfxAboutMessageTextBox.Multiline = True
        Me.SfxAboutMessageTextBox.Name = "SfxAboutMessageTextBox"
        Me.SfxAboutMessageTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxAboutMessageTextBox.Size = New System.Drawing.Size(350, 35)
        Me.SfxAboutMessageTextBox.TabIndex = 18
        '
        'SfxStartupMessageTextBox
        '
        Me.SfxStartupMessageTextBox.AcceptsReturn = True
        Me.SfxStartupMessageTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxStartupMessageTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxStartupMessageTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxStartupMessageTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxStartupMessageTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SfxStartupMessageTextBox.Location = New System.Drawing.Point(227, 56)
        Me.SfxStartupMessageTextBox.MaxLength = 0
        Me.SfxStartupMessageTextBox.Multiline = True
        Me.SfxStartupMessageTextBox.Name = "SfxStartupMessageTextBox"
        Me.SfxStartupMessageTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxStartupMessageTextBox.Size = New System.Drawing.Size(350, 35)
        Me.SfxStartupMessageTextBox.TabIndex = 16
        '
        'SfxRunAfterLabel
        '
        Me.SfxRunAfterLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxRunAfterLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxRunAfterLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxRunAfterLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxRunAfterLabel.Location = New System.Drawing.Point(8, 184)
        Me.SfxRunAfterLabel.Name = "SfxRunAfterLabel"
        Me.SfxRunAfterLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxRunAfterLabel.Size = New System.Drawing.Size(213, 20)
        Me.SfxRunAfterLabel.TabIndex = 21
        Me.SfxRunAfterLabel.Text = "Program To Run After Extraction:"
        '
        'SfxReadMeFileLabel
        '
        Me.SfxReadMeFileLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxReadMeFileLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxReadMeFileLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxReadMeFileLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxReadMeFileLabel.Location = New System.Drawing.Point(8, 152)
        Me.SfxReadMeFileLabel.Name = "SfxReadMeFileLabel"
        Me.SfxReadMeFileLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxReadMeFileLabel.Size = New System.Drawing.Size(213, 19)
        Me.SfxReadMeFileLabel.TabIndex = 19
        Me.SfxReadMeFileLabel.Text = "ReadMe File To Display After Extraction:"
        '
        'SfxAboutMessageLabel
        '
        Me.SfxAboutMessageLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxAboutMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxAboutMessageLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxAboutMessageLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxAboutMessageLabel.Location = New System.Drawing.Point(8, 104)
        Me.SfxAboutMessageLabel.Name = "SfxAboutMessageLabel"
        Me.SfxAboutMessageLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxAboutMessageLabel.Size = New System.Drawing.Size(169, 25)
        Me.SfxAboutMessageLabel.TabIndex = 17
        Me.SfxAboutMessageLabel.Text = "About Box Message:"
        '
        'SfxStartupMessageLabel
        '
        Me.SfxStartupMessageLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxStartupMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxStartupMessageLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxStartupMessageLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxStartupMessageLabel.Location = New System.Drawing.Point(8, 56)
        Me.SfxStartupMessageLabel.Name = "SfxStartupMessageLabel"
        Me.SfxStartupMessageLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxStartupMessageLabel.Size = New System.Drawing.Size(161, 25)
        Me.SfxStartupMessageLabel.TabIndex = 15
        Me.SfxStartupMessageLabel.Text = "Startup Message:"
        '
        'SfxDestinationFolderLabel
        '
        Me.SfxDestinationFolderLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxDestinationFolderLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxDestinationFolderLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxDestinationFolderLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxDestinationFolderLabel.Location = New System.Drawing.Point(8, 24)
        Me.SfxDestinationFolderLabel.Name = "SfxDestinationFolderLabel"
        Me.SfxDestinationFolderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxDestinationFolderLabel.Size = New System.Drawing.Size(193, 25)
        Me.SfxDestinationFolderLabel.TabIndex = 13
        Me.SfxDestinationFolderLabel.Text = "Default Destination Folder:"
        '
        'ConvertButton
        '
        Me.ConvertButton.BackColor = System.Drawing.SystemColors.Control
        Me.ConvertButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConvertButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConvertButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConvertButton.Location = New System.Drawing.Point(512, 603)
        Me.ConvertButton.Name = "ConvertButton"
        Me.ConvertButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConvertButton.Size = New System.Drawing.Size(89, 21)
        Me.ConvertButton.TabIndex = 28
        Me.ConvertButton.Text = "&Convert"
        Me.ConvertButton.UseVisualStyleBackColor = False
        '
        'BasicGroupBox
        '
        Me.BasicGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.BasicGroupBox.Controls.Add(Me.ConversionTypeComboBox)
        Me.BasicGroupBox.Controls.Add(Me.BrowseSfxFileNameButton)
        Me.BasicGroupBox.Controls.Add(Me.SfxFileNameTextBox)
        Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileNameButton)
        Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
        Me.BasicGroupBox.Controls.Add(Me.ConversionTypeLabel)
        Me.BasicGroupBox.Controls.Add(Me.SfxFileNameLabel)
        Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
        Me.BasicGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BasicGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BasicGroupBox.Location = New System.Drawing.Point(16, 48)
        Me.BasicGroupBox.Name = "BasicGroupBox"
        Me.BasicGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BasicGroupBox.Size = New System.Drawing.Size(585, 118)
        Me.BasicGroupBox.TabIndex = 2
        Me.BasicGroupBox.TabStop = False
        Me.BasicGroupBox.Text = "Basic Information"
        '
        'ConversionTypeComboBox
        '
        Me.ConversionTypeComboBox.BackColor = System.Drawing.SystemColors.Window
        Me.ConversionTypeComboBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConversionTypeComboBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConversionTypeComboBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConversionTypeComboBox.Items.AddRange(New Object() {"Zip To SFX", "SFX To Zip"})
        Me.ConversionTypeComboBox.Location = New System.Drawing.Point(88, 22)
        Me.ConversionTypeComboBox.Name = "ConversionTypeComboBox"
        Me.ConversionTypeComboBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConversionTypeComboBox.Size = New System.Drawing.Size(121, 22)
        Me.ConversionTypeComboBox.TabIndex = 10
        Me.ConversionTypeComboBox.Text = "Combo1"
        '
        'BrowseSfxFileNameButton
        '
        Me.BrowseSfxFileNameButton.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseSfxFileNameButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.BrowseSfxFileNameButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseSfxFileNameButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BrowseSfxFileNameButton.Location = New System.Drawing.Point(504, 88)
        Me.BrowseSfxFileNameButton.Name = "BrowseSfxFileNameButton"
        Me.BrowseSfxFileNameButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrowseSfxFileNameButton.Size = New System.Drawing.Size(73, 22)
        Me.BrowseSfxFileNameButton.TabIndex = 8
        Me.BrowseSfxFileNameButton.Text = "Browse..."
        Me.BrowseSfxFileNameButton.UseVisualStyleBackColor = False
        '
        'SfxFileNameTextBox
        '
        Me.SfxFileNameTextBox.AcceptsReturn = True
        Me.SfxFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SfxFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SfxFileNameTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SfxFileNameTextBox.Location = New System.Drawing.Point(88, 88)
        Me.SfxFileNameTextBox.MaxLength = 0
        Me.SfxFileNameTextBox.Name = "SfxFileNameTextBox"
        Me.SfxFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxFileNameTextBox.Size = New System.Drawing.Size(417, 20)
        Me.SfxFileNameTextBox.TabIndex = 7
        '
        'BrowseZipFileNameButton
        '
        Me.BrowseZipFileNameButton.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseZipFileNameButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.BrowseZipFileNameButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseZipFileNameButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BrowseZipFileNameButton.Location = New System.Drawing.Point(504, 56)
        Me.BrowseZipFileNameButton.Name = "BrowseZipFileNameButton"
        Me.BrowseZipFileNameButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrowseZipFileNameButton.Size = New System.Drawing.Size(73, 22)
        Me.BrowseZipFileNameButton.TabIndex = 5
        Me.BrowseZipFileNameButton.Text = "Browse..."
        Me.BrowseZipFileNameButton.UseVisualStyleBackColor = False
        '
        'ZipFileNameTextBox
        '
        Me.ZipFileNameTextBox.AcceptsReturn = True
        Me.ZipFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ZipFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZipFileNameTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZipFileNameTextBox.Location = New System.Drawing.Point(88, 56)
        Me.ZipFileNameTextBox.MaxLength = 0
        Me.ZipFileNameTextBox.Name = "ZipFileNameTextBox"
        Me.ZipFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZipFileNameTextBox.Size = New System.Drawing.Size(417, 20)
        Me.ZipFileNameTextBox.TabIndex = 4
        '
        'ConversionTypeLabel
        '
        Me.ConversionTypeLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ConversionTypeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConversionTypeLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConversionTypeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConversionTypeLabel.Location = New System.Drawing.Point(8, 26)
        Me.ConversionTypeLabel.Name = "ConversionTypeLabel"
        Me.ConversionTypeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConversionTypeLabel.Size = New System.Drawing.Size(81, 17)
        Me.ConversionTypeLabel.TabIndex = 9
        Me.ConversionTypeLabel.Text = "Conversion:"
        '
        'SfxFileNameLabel
        '
        Me.SfxFileNameLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SfxFileNameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SfxFileNameLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfxFileNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SfxFileNameLabel.Location = New System.Drawing.Point(8, 90)
        Me.SfxFileNameLabel.Name = "SfxFileNameLabel"
        Me.SfxFileNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SfxFileNameLabel.Size = New System.Drawing.Size(81, 17)
        Me.SfxFileNameLabel.TabIndex = 6
        Me.SfxFileNameLabel.Text = "SFX Filename:"
        '
        'ZipFileNameLabel
        '
        Me.ZipFileNameLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ZipFileNameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZipFileNameLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipFileNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZipFileNameLabel.Location = New System.Drawing.Point(8, 58)
        Me.ZipFileNameLabel.Name = "ZipFileNameLabel"
        Me.ZipFileNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZipFileNameLabel.Size = New System.Drawing.Size(81, 17)
        Me.ZipFileNameLabel.TabIndex = 3
        Me.ZipFileNameLabel.Text = "Zip Filename:"
        '
        'ResultsGroupBox
        '
        Me.ResultsGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
        Me.ResultsGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 476)
        Me.ResultsGroupBox.Name = "ResultsGroupBox"
        Me.ResultsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 121)
        Me.ResultsGroupBox.TabIndex = 26
        Me.ResultsGroupBox.TabStop = False
        Me.ResultsGroupBox.Text = "Results"
        '
        'ResultsTextBox
        '
        Me.ResultsTextBox.AcceptsReturn = True
        Me.ResultsTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ResultsTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ResultsTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ResultsTextBox.Location = New System.Drawing.Point(8, 16)
        Me.ResultsTextBox.MaxLength = 0
        Me.ResultsTextBox.Multiline = True
        Me.ResultsTextBox.Name = "ResultsTextBox"
        Me.ResultsTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResultsTextBox.Size = New System.Drawing.Size(569, 97)
        Me.ResultsTextBox.TabIndex = 27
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
        Me.TitleLabel.Size = New System.Drawing.Size(369, 25)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Self Extract Convert Example"
        '
        'MultiVolumeOptionsGroupBox
        '
        Me.MultiVolumeOptionsGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.MultiVolumeOptionsGroupBox.Controls.Add(Me.SplitSizeLabel)
        Me.MultiVolumeOptionsGroupBox.Controls.Add(Me.SplitSizeTextBox)
        Me.MultiVolumeOptionsGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiVolumeOptionsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MultiVolumeOptionsGroupBox.Location = New System.Drawing.Point(16, 411)
        Me.MultiVolumeOptionsGroupBox.Name = "MultiVolumeOptionsGroupBox"
        Me.MultiVolumeOptionsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MultiVolumeOptionsGroupBox.Size = New System.Drawing.Size(585, 59)
        Me.MultiVolumeOptionsGroupBox.TabIndex = 23
        Me.MultiVolumeOptionsGroupBox.TabStop = False
        Me.MultiVolumeOptionsGroupBox.Text = "Multi Volume Options"
        '
        'SplitSizeLabel
        '
        Me.SplitSizeLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SplitSizeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitSizeLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitSizeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SplitSizeLabel.Location = New System.Drawing.Point(8, 22)
        Me.SplitSizeLabel.Name = "SplitSizeLabel"
        Me.SplitSizeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitSizeLabel.Size = New System.Drawing.Size(58, 17)
        Me.SplitSizeLabel.TabIndex = 24
        Me.SplitSizeLabel.Text = "Split Size:"
        '
        'SplitSizeTextBox
        '
        Me.SplitSizeTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SplitSizeTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SplitSizeTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitSizeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SplitSizeTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SplitSizeTextBox.Location = New System.Drawing.Point(227, 19)
        Me.SplitSizeTextBox.MaxLength = 0
        Me.SplitSizeTextBox.Name = "SplitSizeTextBox"
        Me.SplitSizeTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitSizeTextBox.Size = New System.Drawing.Size(153, 20)
        Me.SplitSizeTextBox.TabIndex = 25
        Me.SplitSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DllConvertForm
        '
        Me.AcceptButton = Me.ConvertButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(618, 631)
        Me.Controls.Add(Me.MultiVolumeOptionsGroupBox)
        Me.Controls.Add(Me.SfxOptionsGroupBox)
        Me.Controls.Add(Me.ConvertButton)
        Me.Controls.Add(Me.BasicGroupBox)
        Me.Controls.Add(Me.ResultsGroupBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 25)
        Me.MaximizeBox = False
        Me.Name = "DllConvertForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Self Extract Convert Example"
        Me.SfxOptionsGroupBox.ResumeLayout(False)
        Me.SfxOptionsGroupBox.PerformLayout()
        Me.BasicGroupBox.ResumeLayout(False)
        Me.BasicGroupBox.PerformLayout()
        Me.ResultsGroupBox.ResumeLayout(False)
        Me.ResultsGroupBox.PerformLayout()
        Me.MultiVolumeOptionsGroupBox.ResumeLayout(False)
        Me.MultiVolumeOptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents MultiVolumeOptionsGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents SplitSizeLabel As System.Windows.Forms.Label
    Public WithEvents SplitSizeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SfxRequireAdminCheckBox As CheckBox
End Class
End Namespace

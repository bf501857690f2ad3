Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DllZipForm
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
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	Public WithEvents BasicGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
	Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
	Public WithEvents BrowseZipFileButton As System.Windows.Forms.Button
	Public WithEvents SourceFolderLabel As System.Windows.Forms.Label
	Public WithEvents SourceFolderTextBox As System.Windows.Forms.TextBox
	Public WithEvents BrowseSourceFolderButton As System.Windows.Forms.Button
	Public WithEvents FilesToProcessLabel As System.Windows.Forms.Label
	Public WithEvents FilesToProcessTextBox As System.Windows.Forms.TextBox
	Public WithEvents ClearFilesToProcessButton As System.Windows.Forms.Button
	Public WithEvents RecurseSubfoldersCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents PreservePathsCheckBox As System.Windows.Forms.CheckBox
	Public WithEvents EncryptionGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents EncryptionMethodLabel As System.Windows.Forms.Label
	Public WithEvents EncryptionMethodComboBox As System.Windows.Forms.ComboBox
	Public WithEvents PasswordLabel As System.Windows.Forms.Label
	Public WithEvents PasswordTextBox As System.Windows.Forms.TextBox
	Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
	Public WithEvents ZipButton As System.Windows.Forms.Button
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllZipForm))
		Me.TitleLabel = New System.Windows.Forms.Label
		Me.BasicGroupBox = New System.Windows.Forms.GroupBox
		Me.ZipFileNameLabel = New System.Windows.Forms.Label
		Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
		Me.BrowseZipFileButton = New System.Windows.Forms.Button
		Me.SourceFolderLabel = New System.Windows.Forms.Label
		Me.SourceFolderTextBox = New System.Windows.Forms.TextBox
		Me.BrowseSourceFolderButton = New System.Windows.Forms.Button
		Me.FilesToProcessLabel = New System.Windows.Forms.Label
		Me.FilesToProcessTextBox = New System.Windows.Forms.TextBox
		Me.ClearFilesToProcessButton = New System.Windows.Forms.Button
		Me.RecurseSubfoldersCheckBox = New System.Windows.Forms.CheckBox
		Me.PreservePathsCheckBox = New System.Windows.Forms.CheckBox
		Me.EncryptionGroupBox = New System.Windows.Forms.GroupBox
		Me.EncryptionMethodLabel = New System.Windows.Forms.Label
		Me.EncryptionMethodComboBox = New System.Windows.Forms.ComboBox
		Me.PasswordLabel = New System.Windows.Forms.Label
		Me.PasswordTextBox = New System.Windows.Forms.TextBox
		Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
		Me.ResultsTextBox = New System.Windows.Forms.TextBox
		Me.ZipButton = New System.Windows.Forms.Button
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.BasicGroupBox.SuspendLayout()
		Me.EncryptionGroupBox.SuspendLayout()
		Me.ResultsGroupBox.SuspendLayout()
		Me.SuspendLayout()
		Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
		Me.TitleLabel.Name = "TitleLabel"
		Me.TitleLabel.Size = New System.Drawing.Size(185, 25)
		Me.TitleLabel.TabIndex = 0
		Me.TitleLabel.Text = "Zipping Example"
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
		Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileButton)
		Me.BasicGroupBox.Controls.Add(Me.SourceFolderLabel)
		Me.BasicGroupBox.Controls.Add(Me.SourceFolderTextBox)
		Me.BasicGroupBox.Controls.Add(Me.BrowseSourceFolderButton)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessLabel)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessTextBox)
		Me.BasicGroupBox.Controls.Add(Me.ClearFilesToProcessButton)
		Me.BasicGroupBox.Controls.Add(Me.RecurseSubfoldersCheckBox)
		Me.BasicGroupBox.Controls.Add(Me.PreservePathsCheckBox)
		Me.BasicGroupBox.Location = New System.Drawing.Point(16, 48)
		Me.BasicGroupBox.Name = "BasicGroupBox"
		Me.BasicGroupBox.Size = New System.Drawing.Size(585, 175)
		Me.BasicGroupBox.TabIndex = 1
		Me.BasicGroupBox.TabStop = False
		Me.BasicGroupBox.Text = "Basic Information"
		Me.ZipFileNameLabel.Location = New System.Drawing.Point(8, 25)
		Me.ZipFileNameLabel.Name = "ZipFileNameLabel"
		Me.ZipFileNameLabel.Size = New System.Drawing.Size(81, 17)
		Me.ZipFileNameLabel.TabIndex = 2
		Me.ZipFileNameLabel.Text = "Zip Filename:"
		Me.ZipFileNameTextBox.Location = New System.Drawing.Point(88, 24)
		Me.ZipFileNameTextBox.Name = "ZipFileNameTextBox"
		Me.ZipFileNameTextBox.Size = New System.Drawing.Size(417, 20)
		Me.ZipFileNameTextBox.TabIndex = 3
		Me.BrowseZipFileButton.Location = New System.Drawing.Point(504, 24)
		Me.BrowseZipFileButton.Name = "BrowseZipFileButton"
		Me.BrowseZipFileButton.Size = New System.Drawing.Size(73, 22)
		Me.BrowseZipFileButton.TabIndex = 4
		Me.BrowseZipFileButton.Text = "Browse..."
		Me.SourceFolderLabel.Location = New System.Drawing.Point(8, 57)
		Me.SourceFolderLabel.Name = "SourceFolderLabel"
		Me.SourceFolderLabel.Size = New System.Drawing.Size(81, 17)
		Me.SourceFolderLabel.TabIndex = 5
		Me.SourceFolderLabel.Text = "Source Folder:"
		Me.SourceFolderTextBox.Location = New System.Drawing.Point(88, 56)
		Me.SourceFolderTextBox.Name = "SourceFolderTextBox"
		Me.SourceFolderTextBox.Size = New System.Drawing.Size(417, 20)
		Me.SourceFolderTextBox.TabIndex = 6
		Me.BrowseSourceFolderButton.Location = New System.Drawing.Point(504, 56)
		Me.BrowseSourceFolderButton.Name = "BrowseSourceFolderButton"
		Me.BrowseSourceFolderButton.Size = New System.Drawing.Size(73, 22)
		Me.BrowseSourceFolderButton.TabIndex = 7
		Me.BrowseSourceFolderButton.Text = "Browse..."
		Me.FilesToProcessLabel.Location = New System.Drawing.Point(8, 88)
		Me.FilesToProcessLabel.Name = "FilesToProcessLabel"
		Me.FilesToProcessLabel.Size = New System.Drawing.Size(73, 33)
		Me.FilesToProcessLabel.TabIndex = 8
		Me.FilesToProcessLabel.Text = "Files to Process:"
		Me.FilesToProcessTextBox.AcceptsReturn = True
		Me.FilesToProcessTextBox.Multiline = True
		Me.FilesToProcessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.FilesToProcessTextBox.Location = New System.Drawing.Point(88, 88)
		Me.FilesToProcessTextBox.Name = "FilesToProcessTextBox"
		Me.FilesToProcessTextBox.Size = New System.Drawing.Size(417, 49)
		Me.FilesToProcessTextBox.TabIndex = 9
		Me.ClearFilesToProcessButton.Location = New System.Drawing.Point(504, 88)
		Me.ClearFilesToProcessButton.Name = "ClearFilesToProcessButton"
		Me.ClearFilesToProcessButton.Size = New System.Drawing.Size(73, 22)
		Me.ClearFilesToProcessButton.TabIndex = 10
		Me.ClearFilesToProcessButton.Text = "Clear"
		Me.RecurseSubfoldersCheckBox.Checked = True
		Me.RecurseSubfoldersCheckBox.Location = New System.Drawing.Point(11, 148)
		Me.RecurseSubfoldersCheckBox.Name = "RecurseSubfoldersCheckBox"
		Me.RecurseSubfoldersCheckBox.Size = New System.Drawing.Size(120, 18)
		Me.RecurseSubfoldersCheckBox.TabIndex = 11
		Me.RecurseSubfoldersCheckBox.Text = "Recurse Subfolders"
		Me.PreservePathsCheckBox.Checked = True
		Me.PreservePathsCheckBox.Location = New System.Drawing.Point(140, 148)
		Me.PreservePathsCheckBox.Name = "PreservePathsCheckBox"
		Me.PreservePathsCheckBox.Size = New System.Drawing.Size(100, 18)
		Me.PreservePathsCheckBox.TabIndex = 12
		Me.PreservePathsCheckBox.Text = "Preserve Paths"
		Me.EncryptionGroupBox.Controls.Add(Me.EncryptionMethodLabel)
		Me.EncryptionGroupBox.Controls.Add(Me.EncryptionMethodComboBox)
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordLabel)
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordTextBox)
		Me.EncryptionGroupBox.Location = New System.Drawing.Point(16, 229)
		Me.EncryptionGroupBox.Name = "EncryptionGroupBox"
		Me.EncryptionGroupBox.Size = New System.Drawing.Size(585, 57)
		Me.EncryptionGroupBox.TabIndex = 13
		Me.EncryptionGroupBox.TabStop = False
		Me.EncryptionGroupBox.Text = "Encryption"
		Me.EncryptionMethodLabel.Location = New System.Drawing.Point(8, 25)
		Me.EncryptionMethodLabel.Name = "EncryptionMethodLabel"
		Me.EncryptionMethodLabel.Size = New System.Drawing.Size(57, 17)
		Me.EncryptionMethodLabel.TabIndex = 14
		Me.EncryptionMethodLabel.Text = "Method:"
		Me.EncryptionMethodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.EncryptionMethodComboBox.Items.AddRange(New Object() {"None", "Standard", "AES"})
		Me.EncryptionMethodComboBox.Location = New System.Drawing.Point(88, 22)
		Me.EncryptionMethodComboBox.Name = "EncryptionMethodComboBox"
		Me.EncryptionMethodComboBox.Size = New System.Drawing.Size(121, 22)
		Me.EncryptionMethodComboBox.TabIndex = 15
		Me.PasswordLabel.Location = New System.Drawing.Point(232, 25)
		Me.PasswordLabel.Name = "PasswordLabel"
		Me.PasswordLabel.Size = New System.Drawing.Size(57, 17)
		Me.PasswordLabel.TabIndex = 16
		Me.PasswordLabel.Text = "Password:"
		Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.PasswordTextBox.Location = New System.Drawing.Point(296, 24)
		Me.PasswordTextBox.Name = "PasswordTextBox"
		Me.PasswordTextBox.Size = New System.Drawing.Size(281, 20)
		Me.PasswordTextBox.TabIndex = 17
		Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
		Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 292)
		Me.ResultsGroupBox.Name = "ResultsGroupBox"
		Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 149)
		Me.ResultsGroupBox.TabIndex = 18
		Me.ResultsGroupBox.TabStop = False
		Me.ResultsGroupBox.Text = "Results"
		Me.ResultsTextBox.AcceptsReturn = True
		Me.ResultsTextBox.Multiline = True
		Me.ResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.ResultsTextBox.Location = New System.Drawing.Point(8, 16)
		Me.ResultsTextBox.Name = "ResultsTextBox"
		Me.ResultsTextBox.Size = New System.Drawing.Size(569, 125)
		Me.ResultsTextBox.TabIndex = 19
		Me.ZipButton.Location = New System.Drawing.Point(512, 449)
		Me.ZipButton.Name = "ZipButton"
		Me.ZipButton.Size = New System.Drawing.Size(89, 21)
		Me.ZipButton.TabIndex = 20
		Me.ZipButton.Text = "&Zip"
		Me.AcceptButton = Me.ZipButton
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(618, 480)
		Me.Controls.Add(Me.TitleLabel)
		Me.Controls.Add(Me.BasicGroupBox)
		Me.Controls.Add(Me.EncryptionGroupBox)
		Me.Controls.Add(Me.ResultsGroupBox)
		Me.Controls.Add(Me.ZipButton)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 25)
		Me.MaximizeBox = False
		Me.Name = "DllZipForm"
		Me.Text = "Zipping Example"
		Me.BasicGroupBox.ResumeLayout(False)
		Me.BasicGroupBox.PerformLayout()
		Me.EncryptionGroupBox.ResumeLayout(False)
		Me.EncryptionGroupBox.PerformLayout()
		Me.ResultsGroupBox.ResumeLayout(False)
		Me.ResultsGroupBox.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace

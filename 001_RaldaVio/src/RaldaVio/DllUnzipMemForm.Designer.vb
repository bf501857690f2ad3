Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DllUnzipMemForm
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
	Public WithEvents UnzipButton As System.Windows.Forms.Button
	Public WithEvents FilesToProcessTextBox As System.Windows.Forms.TextBox
	Public WithEvents ClearFilesToProcessButton As System.Windows.Forms.Button
	Public WithEvents BrowseZipFileButton As System.Windows.Forms.Button
	Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
	Public WithEvents FilesToProcessLabel As System.Windows.Forms.Label
	Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
	Public WithEvents BasicGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents PasswordTextBox As System.Windows.Forms.TextBox
	Public WithEvents PasswordLabel As System.Windows.Forms.Label
	Public WithEvents EncryptionGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
	Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllUnzipMemForm))
		Me.UnzipButton = New System.Windows.Forms.Button
		Me.BasicGroupBox = New System.Windows.Forms.GroupBox
		Me.FilesToProcessTextBox = New System.Windows.Forms.TextBox
		Me.ClearFilesToProcessButton = New System.Windows.Forms.Button
		Me.BrowseZipFileButton = New System.Windows.Forms.Button
		Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
		Me.FilesToProcessLabel = New System.Windows.Forms.Label
		Me.ZipFileNameLabel = New System.Windows.Forms.Label
		Me.EncryptionGroupBox = New System.Windows.Forms.GroupBox
		Me.PasswordTextBox = New System.Windows.Forms.TextBox
		Me.PasswordLabel = New System.Windows.Forms.Label
		Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
		Me.ResultsTextBox = New System.Windows.Forms.TextBox
		Me.TitleLabel = New System.Windows.Forms.Label
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.BasicGroupBox.SuspendLayout()
		Me.EncryptionGroupBox.SuspendLayout()
		Me.ResultsGroupBox.SuspendLayout()
		Me.SuspendLayout()
		Me.UnzipButton.Location = New System.Drawing.Point(512, 440)
		Me.UnzipButton.Name = "UnzipButton"
		Me.UnzipButton.Size = New System.Drawing.Size(89, 21)
		Me.UnzipButton.TabIndex = 12
		Me.UnzipButton.Text = "&Unzip"
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessTextBox)
		Me.BasicGroupBox.Controls.Add(Me.ClearFilesToProcessButton)
		Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileButton)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessLabel)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
		Me.BasicGroupBox.Location = New System.Drawing.Point(16, 48)
		Me.BasicGroupBox.Name = "BasicGroupBox"
		Me.BasicGroupBox.Size = New System.Drawing.Size(585, 113)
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
		Me.FilesToProcessLabel.Location = New System.Drawing.Point(8, 56)
		Me.FilesToProcessLabel.Name = "FilesToProcessLabel"
		Me.FilesToProcessLabel.Size = New System.Drawing.Size(73, 33)
		Me.FilesToProcessLabel.TabIndex = 5
		Me.FilesToProcessLabel.Text = "Files to Process:"
		Me.FilesToProcessTextBox.AcceptsReturn = True
		Me.FilesToProcessTextBox.Location = New System.Drawing.Point(88, 56)
		Me.FilesToProcessTextBox.Multiline = True
		Me.FilesToProcessTextBox.Name = "FilesToProcessTextBox"
		Me.FilesToProcessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.FilesToProcessTextBox.Size = New System.Drawing.Size(417, 49)
		Me.FilesToProcessTextBox.TabIndex = 6
		Me.ClearFilesToProcessButton.Location = New System.Drawing.Point(504, 56)
		Me.ClearFilesToProcessButton.Name = "ClearFilesToProcessButton"
		Me.ClearFilesToProcessButton.Size = New System.Drawing.Size(73, 22)
		Me.ClearFilesToProcessButton.TabIndex = 7
		Me.ClearFilesToProcessButton.Text = "Clear"
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordTextBox)
		Me.EncryptionGroupBox.Controls.Add(Me.PasswordLabel)
		Me.EncryptionGroupBox.Location = New System.Drawing.Point(16, 167)
		Me.EncryptionGroupBox.Name = "EncryptionGroupBox"
		Me.EncryptionGroupBox.Size = New System.Drawing.Size(585, 57)
		Me.EncryptionGroupBox.TabIndex = 8
		Me.EncryptionGroupBox.TabStop = False
		Me.EncryptionGroupBox.Text = "Encryption"
		Me.PasswordLabel.Location = New System.Drawing.Point(8, 24)
		Me.PasswordLabel.Name = "PasswordLabel"
		Me.PasswordLabel.Size = New System.Drawing.Size(57, 17)
		Me.PasswordLabel.TabIndex = 9
		Me.PasswordLabel.Text = "Password:"
		Me.PasswordTextBox.Location = New System.Drawing.Point(88, 24)
		Me.PasswordTextBox.Name = "PasswordTextBox"
		Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.PasswordTextBox.Size = New System.Drawing.Size(489, 20)
		Me.PasswordTextBox.TabIndex = 10
		Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
		Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 230)
		Me.ResultsGroupBox.Name = "ResultsGroupBox"
		Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 202)
		Me.ResultsGroupBox.TabIndex = 11
		Me.ResultsGroupBox.TabStop = False
		Me.ResultsGroupBox.Text = "Results"
		Me.ResultsTextBox.Location = New System.Drawing.Point(8, 16)
		Me.ResultsTextBox.Multiline = True
		Me.ResultsTextBox.Name = "ResultsTextBox"
		Me.ResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.ResultsTextBox.Size = New System.Drawing.Size(569, 178)
		Me.ResultsTextBox.TabIndex = 0
		Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
		Me.TitleLabel.Name = "TitleLabel"
		Me.TitleLabel.Size = New System.Drawing.Size(320, 25)
		Me.TitleLabel.TabIndex = 0
		Me.TitleLabel.Text = "Unzipping Memory File Example"
		Me.AcceptButton = Me.UnzipButton
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(618, 470)
		Me.Controls.Add(Me.UnzipButton)
		Me.Controls.Add(Me.BasicGroupBox)
		Me.Controls.Add(Me.EncryptionGroupBox)
		Me.Controls.Add(Me.ResultsGroupBox)
		Me.Controls.Add(Me.TitleLabel)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 25)
		Me.MaximizeBox = False
		Me.Name = "DllUnzipMemForm"
		Me.Text = "Unzipping Memory File Example"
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

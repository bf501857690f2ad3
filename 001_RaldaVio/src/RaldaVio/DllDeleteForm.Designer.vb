Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DllDeleteForm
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
	Public WithEvents FilesToProcessLabel As System.Windows.Forms.Label
	Public WithEvents FilesToProcessTextBox As System.Windows.Forms.TextBox
	Public WithEvents ClearFilesToProcessButton As System.Windows.Forms.Button
	Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
	Public WithEvents DeleteButton As System.Windows.Forms.Button
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllDeleteForm))
		Me.TitleLabel = New System.Windows.Forms.Label
		Me.BasicGroupBox = New System.Windows.Forms.GroupBox
		Me.ZipFileNameLabel = New System.Windows.Forms.Label
		Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
		Me.BrowseZipFileButton = New System.Windows.Forms.Button
		Me.FilesToProcessLabel = New System.Windows.Forms.Label
		Me.FilesToProcessTextBox = New System.Windows.Forms.TextBox
		Me.ClearFilesToProcessButton = New System.Windows.Forms.Button
		Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
		Me.ResultsTextBox = New System.Windows.Forms.TextBox
		Me.DeleteButton = New System.Windows.Forms.Button
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.BasicGroupBox.SuspendLayout()
		Me.ResultsGroupBox.SuspendLayout()
		Me.SuspendLayout()
		Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
		Me.TitleLabel.Name = "TitleLabel"
		Me.TitleLabel.Size = New System.Drawing.Size(185, 25)
		Me.TitleLabel.TabIndex = 0
		Me.TitleLabel.Text = "Deleting Example"
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
		Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
		Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileButton)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessLabel)
		Me.BasicGroupBox.Controls.Add(Me.FilesToProcessTextBox)
		Me.BasicGroupBox.Controls.Add(Me.ClearFilesToProcessButton)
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
		Me.FilesToProcessTextBox.Multiline = True
		Me.FilesToProcessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.FilesToProcessTextBox.Location = New System.Drawing.Point(88, 56)
		Me.FilesToProcessTextBox.Name = "FilesToProcessTextBox"
		Me.FilesToProcessTextBox.Size = New System.Drawing.Size(417, 49)
		Me.FilesToProcessTextBox.TabIndex = 6
		Me.ClearFilesToProcessButton.Location = New System.Drawing.Point(504, 56)
		Me.ClearFilesToProcessButton.Name = "ClearFilesToProcessButton"
		Me.ClearFilesToProcessButton.Size = New System.Drawing.Size(73, 22)
		Me.ClearFilesToProcessButton.TabIndex = 7
		Me.ClearFilesToProcessButton.Text = "Clear"
		Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
		Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 167)
		Me.ResultsGroupBox.Name = "ResultsGroupBox"
		Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 201)
		Me.ResultsGroupBox.TabIndex = 9
		Me.ResultsGroupBox.TabStop = False
		Me.ResultsGroupBox.Text = "Results"
		Me.ResultsTextBox.AcceptsReturn = True
		Me.ResultsTextBox.Multiline = True
		Me.ResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.ResultsTextBox.Location = New System.Drawing.Point(8, 16)
		Me.ResultsTextBox.Name = "ResultsTextBox"
		Me.ResultsTextBox.Size = New System.Drawing.Size(569, 177)
		Me.ResultsTextBox.TabIndex = 10
		Me.DeleteButton.Location = New System.Drawing.Point(512, 376)
		Me.DeleteButton.Name = "DeleteButton"
		Me.DeleteButton.Size = New System.Drawing.Size(89, 21)
		Me.DeleteButton.TabIndex = 11
		Me.DeleteButton.Text = "&Delete"
		Me.AcceptButton = Me.DeleteButton
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(618, 406)
		Me.Controls.Add(Me.TitleLabel)
		Me.Controls.Add(Me.BasicGroupBox)
		Me.Controls.Add(Me.ResultsGroupBox)
		Me.Controls.Add(Me.DeleteButton)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 25)
		Me.MaximizeBox = False
		Me.Name = "DllDeleteForm"
		Me.Text = "Deleting Example"
		Me.BasicGroupBox.ResumeLayout(False)
		Me.BasicGroupBox.PerformLayout()
		Me.ResultsGroupBox.ResumeLayout(False)
		Me.ResultsGroupBox.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace

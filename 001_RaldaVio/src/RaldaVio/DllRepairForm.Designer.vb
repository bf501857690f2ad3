Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DllRepairForm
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
	Public WithEvents ResultsTextBox As System.Windows.Forms.TextBox
	Public WithEvents ResultsGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents ZipFileNameTextBox As System.Windows.Forms.TextBox
	Public WithEvents BrowseZipFileButton As System.Windows.Forms.Button
	Public WithEvents ZipFileNameLabel As System.Windows.Forms.Label
	Public WithEvents BasicGroupBox As System.Windows.Forms.GroupBox
	Public WithEvents RepairButton As System.Windows.Forms.Button
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DllRepairForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ResultsGroupBox = New System.Windows.Forms.GroupBox
        Me.ResultsTextBox = New System.Windows.Forms.TextBox
        Me.BasicGroupBox = New System.Windows.Forms.GroupBox
        Me.OutputFileNameTextBox = New System.Windows.Forms.TextBox
        Me.BrowseOutputFileButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ZipFileNameTextBox = New System.Windows.Forms.TextBox
        Me.BrowseZipFileButton = New System.Windows.Forms.Button
        Me.ZipFileNameLabel = New System.Windows.Forms.Label
        Me.RepairButton = New System.Windows.Forms.Button
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ResultsGroupBox.SuspendLayout()
        Me.BasicGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ResultsGroupBox
        '
        Me.ResultsGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.ResultsGroupBox.Controls.Add(Me.ResultsTextBox)
        Me.ResultsGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultsGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResultsGroupBox.Location = New System.Drawing.Point(16, 138)
        Me.ResultsGroupBox.Name = "ResultsGroupBox"
        Me.ResultsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResultsGroupBox.Size = New System.Drawing.Size(585, 122)
        Me.ResultsGroupBox.TabIndex = 8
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
        Me.ResultsTextBox.TabIndex = 9
        '
        'BasicGroupBox
        '
        Me.BasicGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.BasicGroupBox.Controls.Add(Me.OutputFileNameTextBox)
        Me.BasicGroupBox.Controls.Add(Me.BrowseOutputFileButton)
        Me.BasicGroupBox.Controls.Add(Me.Label1)
        Me.BasicGroupBox.Controls.Add(Me.ZipFileNameTextBox)
        Me.BasicGroupBox.Controls.Add(Me.BrowseZipFileButton)
        Me.BasicGroupBox.Controls.Add(Me.ZipFileNameLabel)
        Me.BasicGroupBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BasicGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BasicGroupBox.Location = New System.Drawing.Point(16, 48)
        Me.BasicGroupBox.Name = "BasicGroupBox"
        Me.BasicGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BasicGroupBox.Size = New System.Drawing.Size(585, 82)
        Me.BasicGroupBox.TabIndex = 1
        Me.BasicGroupBox.TabStop = False
        Me.BasicGroupBox.Text = "Basic Information"
        '
        'OutputFileNameTextBox
        '
        Me.OutputFileNameTextBox.AcceptsReturn = True
        Me.OutputFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.OutputFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OutputFileNameTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutputFileNameTextBox.Location = New System.Drawing.Point(95, 52)
        Me.OutputFileNameTextBox.MaxLength = 0
        Me.OutputFileNameTextBox.Name = "OutputFileNameTextBox"
        Me.OutputFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutputFileNameTextBox.Size = New System.Drawing.Size(410, 20)
        Me.OutputFileNameTextBox.TabIndex = 6
        '
        'BrowseOutputFileButton
        '
        Me.BrowseOutputFileButton.BackColor = System.Drawing.SystemColors.Control
        Me.BrowseOutputFileButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.BrowseOutputFileButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseOutputFileButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BrowseOutputFileButton.Location = New System.Drawing.Point(504, 52)
        Me.BrowseOutputFileButton.Name = "BrowseOutputFileButton"
        Me.BrowseOutputFileButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrowseOutputFileButton.Size = New System.Drawing.Size(73, 22)
        Me.BrowseOutputFileButton.TabIndex = 7
        Me.BrowseOutputFileButton.Text = "Browse..."
        Me.BrowseOutputFileButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(90, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Output Filename:"
        '
        'ZipFileNameTextBox
        '
        Me.ZipFileNameTextBox.AcceptsReturn = True
        Me.ZipFileNameTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ZipFileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZipFileNameTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipFileNameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZipFileNameTextBox.Location = New System.Drawing.Point(95, 24)
        Me.ZipFileNameTextBox.MaxLength = 0
        Me.ZipFileNameTextBox.Name = "ZipFileNameTextBox"
        Me.ZipFileNameTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZipFileNameTextBox.Size = New System.Drawing.Size(410, 20)
        Me.ZipFileNameTextBox.TabIndex = 3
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
        'RepairButton
        '
        Me.RepairButton.BackColor = System.Drawing.SystemColors.Control
        Me.RepairButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.RepairButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepairButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RepairButton.Location = New System.Drawing.Point(512, 266)
        Me.RepairButton.Name = "RepairButton"
        Me.RepairButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RepairButton.Size = New System.Drawing.Size(89, 21)
        Me.RepairButton.TabIndex = 10
        Me.RepairButton.Text = "&Repair"
        Me.RepairButton.UseVisualStyleBackColor = False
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
        Me.TitleLabel.Text = "Repair Example"
        '
        'DllRepairForm
        '
        Me.AcceptButton = Me.RepairButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(618, 299)
        Me.Controls.Add(Me.ResultsGroupBox)
        Me.Controls.Add(Me.BasicGroupBox)
        Me.Controls.Add(Me.RepairButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 25)
        Me.MaximizeBox = False
        Me.Name = "DllRepairForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Repair Example"
        Me.ResultsGroupBox.ResumeLayout(False)
        Me.ResultsGroupBox.PerformLayout()
        Me.BasicGroupBox.ResumeLayout(False)
        Me.BasicGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents OutputFileNameTextBox As System.Windows.Forms.TextBox
    Public WithEvents BrowseOutputFileButton As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
End Namespace

Option Strict Off
Option Explicit On
Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MainForm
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
	Public WithEvents ExamplesListBox As System.Windows.Forms.ListBox
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents ViewButton As System.Windows.Forms.Button
	Public WithEvents MessageLabel As System.Windows.Forms.Label
	Public WithEvents TitleLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExamplesListBox = New System.Windows.Forms.ListBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ViewButton = New System.Windows.Forms.Button()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ExamplesListBox
        '
        Me.ExamplesListBox.BackColor = System.Drawing.SystemColors.Window
        Me.ExamplesListBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExamplesListBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExamplesListBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ExamplesListBox.ItemHeight = 14
        Me.ExamplesListBox.Items.AddRange(New Object() {"Listing Example", "Zipping Example", "Zipping Memory File Example", "Unzipping Example", "Unzipping Memory File Example", "Deleting Example", "Repair Example", "SFX Convert Example"})
        Me.ExamplesListBox.Location = New System.Drawing.Point(16, 88)
        Me.ExamplesListBox.Name = "ExamplesListBox"
        Me.ExamplesListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExamplesListBox.Size = New System.Drawing.Size(361, 158)
        Me.ExamplesListBox.TabIndex = 2
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseButton.Location = New System.Drawing.Point(104, 264)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseButton.Size = New System.Drawing.Size(89, 25)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "&Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ViewButton
        '
        Me.ViewButton.BackColor = System.Drawing.SystemColors.Control
        Me.ViewButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewButton.Location = New System.Drawing.Point(208, 264)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewButton.Size = New System.Drawing.Size(81, 25)
        Me.ViewButton.TabIndex = 4
        Me.ViewButton.Text = "&View"
        Me.ViewButton.UseVisualStyleBackColor = False
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.SystemColors.Control
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MessageLabel.Location = New System.Drawing.Point(16, 56)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MessageLabel.Size = New System.Drawing.Size(361, 25)
        Me.MessageLabel.TabIndex = 1
        Me.MessageLabel.Text = "Please select one of the examples below:"
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.SystemColors.Control
        Me.TitleLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TitleLabel.Location = New System.Drawing.Point(8, 13)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TitleLabel.Size = New System.Drawing.Size(353, 25)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "BrateRix Examples (Basic DLL)"
        '
        'MainForm
        '
        Me.AcceptButton = Me.ViewButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(398, 306)
        Me.Controls.Add(Me.ExamplesListBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ViewButton)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 25)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "BrateRix Demo"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
End Namespace

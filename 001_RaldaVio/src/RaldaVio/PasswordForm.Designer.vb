Option Strict Off
Option Explicit On
Namespace RaldaVio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PasswordForm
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
    Public WithEvents CancelPasswordButton As System.Windows.Forms.Button
    Public WithEvents OKPasswordButton As System.Windows.Forms.Button
    Public WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Public WithEvents MessageLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CancelPasswordButton = New System.Windows.Forms.Button()
        Me.OKPasswordButton = New System.Windows.Forms.Button()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CancelPasswordButton
        '
        Me.CancelPasswordButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelPasswordButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelPasswordButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelPasswordButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelPasswordButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelPasswordButton.Location = New System.Drawing.Point(168, 72)
        Me.CancelPasswordButton.Name = "CancelPasswordButton"
        Me.CancelPasswordButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelPasswordButton.Size = New System.Drawing.Size(81, 25)
        Me.CancelPasswordButton.TabIndex = 3
        Me.CancelPasswordButton.Text = "&Cancel"
        Me.CancelPasswordButton.UseVisualStyleBackColor = False
        '
        'OKPasswordButton
        '
        Me.OKPasswordButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKPasswordButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKPasswordButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKPasswordButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKPasswordButton.Location = New System.Drawing.Point(64, 72)
        Me.OKPasswordButton.Name = "OKPasswordButton"
        Me.OKPasswordButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKPasswordButton.Size = New System.Drawing.Size(81, 25)
        Me.OKPasswordButton.TabIndex = 2
        Me.OKPasswordButton.Text = "&OK"
        Me.OKPasswordButton.UseVisualStyleBackColor = False
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.AcceptsReturn = True
        Me.PasswordTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PasswordTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PasswordTextBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PasswordTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PasswordTextBox.Location = New System.Drawing.Point(16, 40)
        Me.PasswordTextBox.MaxLength = 0
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PasswordTextBox.Size = New System.Drawing.Size(281, 20)
        Me.PasswordTextBox.TabIndex = 1
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.SystemColors.Control
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MessageLabel.Location = New System.Drawing.Point(16, 8)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MessageLabel.Size = New System.Drawing.Size(281, 33)
        Me.MessageLabel.TabIndex = 0
        Me.MessageLabel.Text = "The password is incorrect. Please re-enter password:"
        '
        'PasswordForm
        '
        Me.AcceptButton = Me.OKPasswordButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelPasswordButton
        Me.ClientSize = New System.Drawing.Size(312, 105)
        Me.Controls.Add(Me.CancelPasswordButton)
        Me.Controls.Add(Me.OKPasswordButton)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.MessageLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 25)
        Me.MaximizeBox = False
        Me.Name = "PasswordForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Incorrect Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
End Namespace

' Modal dialog that asks again for a password. The caller calls ShowPasswordDialog, which returns
' the typed text, and then checks Cancelled to tell a cancel from an empty entry.
Option Strict Off
Option Explicit On
Namespace RaldaVio
Friend Class PasswordForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset on each call and set to True only by the cancel path.
    ''' </summary>
    Public Cancelled As Boolean

	Public Function ShowPasswordDialog(Optional ByRef sMessage As String = "The password is incorrect. Please re-enter password:") As String
		
		MessageLabel.Text = sMessage
        PasswordTextBox.Text = ""
		Cancelled = False
		
		' Hide ends the modal wait and keeps the form alive for the next call. Only OK gives the
		' result OK: the close box, like Cancel, cancels.
		If Me.ShowDialog <> System.Windows.Forms.DialogResult.OK Then CancelButton_Click(Me, System.EventArgs.Empty)
		
		' On cancel the text box has already been cleared, so the result is an empty string.
		ShowPasswordDialog = PasswordTextBox.Text

	End Function
	
	Private Sub CancelButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelPasswordButton.Click
		
		PasswordTextBox.Text = ""
		Cancelled = True
		Me.Hide
		
	End Sub
	
	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKPasswordButton.Click

        Me.Hide
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub
	
	Private Sub PasswordTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordTextBox.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Return Then 
			' Marking the key as handled keeps the text box from processing Enter itself.
			e.Handled = True
			OKButton_Click(Me, System.EventArgs.Empty)
		End If
	End Sub
	
	Private Sub PasswordForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		
		' Runs on both show and hide, so whenever the dialog appears the caret is in the emptied
		' text box.
		PasswordTextBox.Focus

	End Sub

End Class
End Namespace

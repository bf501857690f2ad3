' Start form that opens one example form for each entry in ExamplesListBox and ends the program on
' Close.
Option Strict Off
Option Explicit On
Namespace RaldaVio
Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' End stops the whole process at once, which closes every open example form without running
	''' Dispose.
	''' </summary>
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		End
	End Sub
	
	Private Sub ViewButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewButton.Click
		
		' Each index must match the order of the list's items; no selection (-1) or an index above
		' 7 opens nothing.
		If ExamplesListBox.SelectedIndex = 0 Then
			
			DllListForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 1 Then 
			
			DllZipForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 2 Then 
			
			DllZipMemForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 3 Then 
			
			DllUnzipForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 4 Then 
			
			DllUnzipMemForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 5 Then 
			
			DllDeleteForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 6 Then 
			
			DllRepairForm.Show
			
		ElseIf ExamplesListBox.SelectedIndex = 7 Then 
			
			DllConvertForm.Show
			
		End If
		
	End Sub

	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		' Selecting the first entry at load gives View a target before the user has clicked the
		' list.
		ExamplesListBox.SelectedIndex = 0
		
	End Sub

End Class
End Namespace

Imports EvmeTro

Namespace RaldaVio
''' <summary>
''' Deletes entries from a zip through the EvmeTro wrapper. It logs each deleted entry, each warning
''' and the final result in ResultsTextBox.
''' </summary>
Friend Class DllDeleteForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One wrapper lives as long as the form, so its settings persist between clicks;
    ''' DeleteButton_Click resets the file lists each time.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    Private Sub BrateRix1_DeletingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_DeletingFileEventArgs) Handles BrateRix1.DeletingFile
        ' The whole log string is rebuilt on each event, adding one line per deleted entry.
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "DeletingFile: " _
                & eventArgs.FileName _
                & "... " & vbNewLine
    End Sub

    Private Sub BrateRix1_Warning(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_WarningEventArgs) Handles BrateRix1.Warning
        ' The shared GetDescription turns the code into text, creating a component for every call.
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "Warning: " _
                & eventArgs.FileName _
                & " - " _
                & EvmeTro.BrateRix.GetDescription(bzValueType.bvtWarning, eventArgs.WarningCode) _
                & vbNewLine
    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click
        OpenFileDialog1.Filter = _
                    "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|" _
                    & "Self Extracting Archives (*.exe)|*.exe|" _
                    & "All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ZipFileNameTextBox.Text = OpenFileDialog1.FileName
        End If
    End Sub

	Private Sub ClearFilesToProcessButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearFilesToProcessButton.Click
        FilesToProcessTextBox.Text = ""
	End Sub

	Private Sub DeleteButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteButton.Click
        Dim FileList() As String
        Dim ErrorCode As bzError
        ResultsTextBox.Text = ""

        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        ' Both lists are cleared first so masks from an earlier click are not reused.
        BrateRix1.FilesToExclude.Clear()
        BrateRix1.FilesToProcess.Clear()
        ' One mask a line: the entries that match them are deleted.
        If FilesToProcessTextBox.Text <> "" Then
            FileList = FilesToProcessTextBox.Lines
            ' Lines splits the text on line breaks, so a trailing newline adds an empty last mask.
            For i As Integer = 0 To UBound(FileList)
                BrateRix1.FilesToProcess.Add(FileList(i))
            Next
        End If

        ' The result line is appended after whatever the events have already logged.
        ErrorCode = BrateRix1.Delete()
        If ErrorCode <> bzError.berrSuccess Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If
    End Sub

    Private Sub DllDeleteForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This only asks the component to stop; the form still closes.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If
    End Sub

End Class
End Namespace

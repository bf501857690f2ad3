Imports EvmeTro
Imports RaldaVio.BrateRixModule

Namespace RaldaVio
''' <summary>
''' Zips one file whose content is the text box's text, so no source file on disk is needed.
''' ZipButton_Click clears MemoryFileGiven and calls Zip. During that call the component asks
''' RetrievingMemoryFile for the entry's name, size and date, and asks RetrievingBuffer for its
''' bytes. Memory-file and ZippingFile progress goes to ResultsTextBox, followed by the final
''' result.
''' </summary>
Friend Class DllZipMemForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below bind to this instance's events.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    ''' <summary>
    ''' The form hands over one memory file a Zip click; once it is given, RetrievingMemoryFile
    ''' leaves FileProvided False and the component stops asking.
    ''' </summary>
    Private MemoryFileGiven As Boolean

    Private Sub BrateRix1_RetrievingMemoryFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_RetrievingMemoryFileEventArgs) Handles BrateRix1.RetrievingMemoryFile
        If MemoryFileGiven Then Exit Sub
        ' A typed path, with either separator, keeps only its file name in the zip.
        eventArgs.FileName = GetFileName(MemoryFileNameTextBox.Text)
        ' The size is counted in UTF-8 bytes, the same encoding RetrievingBuffer uses, so it
        ' matches the data handed over; for example "é" is one character but two bytes.
        eventArgs.UncompressedSize = System.Text.Encoding.UTF8.GetByteCount(MemoryFileTextTextBox.Text)
        eventArgs.LastModified = Now
        eventArgs.FileProvided = True
        MemoryFileGiven = True
        ResultsTextBox.Text = ResultsTextBox.Text & "RetrievingMemoryFile: " & eventArgs.FileName & "... " & vbNewLine
    End Sub

    Private Sub BrateRix1_RetrievingBuffer(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_RetrievingBufferEventArgs) Handles BrateRix1.RetrievingBuffer
        ' The whole text goes in the first part.
        eventArgs.Data = System.Text.Encoding.UTF8.GetBytes(MemoryFileTextTextBox.Text)
        ' Marks this single buffer as all of the entry's data.
        eventArgs.EndOfData = True
    End Sub

    Private Sub BrateRix1_ZippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_ZippingFileEventArgs) Handles BrateRix1.ZippingFile
        ResultsTextBox.Text = ResultsTextBox.Text & "ZippingFile: " & eventArgs.FileName & "... " & vbNewLine
    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click
        OpenFileDialog1.Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        ' Turned off so that a zip which does not exist yet can be named as the target.
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ZipFileNameTextBox.Text = OpenFileDialog1.FileName
        End If
    End Sub

	Private Sub ZipButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZipButton.Click
        Dim ErrorCode As bzError
        ResultsTextBox.Text = ""
        ' Cleared on each click so the memory file is offered again for this Zip call.
        MemoryFileGiven = False

        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        ErrorCode = BrateRix1.Zip()
        If ErrorCode <> bzError.berrSuccess Then
            ' GetDescription turns the code into readable text, for example "The zip file does not
            ' exist." for berrNoZipFile.
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If
    End Sub

    Private Sub DllZipMemForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Asks a running operation to stop when the window closes; an idle component is left
        ' alone.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If
    End Sub

End Class
End Namespace

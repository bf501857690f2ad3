Imports EvmeTro

Namespace RaldaVio
''' <summary>
''' Unzips entries into memory instead of to disk and shows each entry's contents as text in
''' ResultsTextBox.
''' </summary>
Friend Class DllUnzipMemForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One wrapper per form; UnzipButton_Click resets its file lists and password on each click.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    ''' <summary>
    ''' Gathers the parts ReturningBuffer hands back for the entry being unzipped.
    ''' </summary>
    Private EntryData As New System.IO.MemoryStream

    ''' <summary>
    ''' Runs for each entry before its data arrives. The medium set here reaches the component
    ''' through the wrapper's copy-back of DestinationMedium.
    ''' </summary>
    Private Sub BrateRix1_UnzippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_UnzippingFileEventArgs) Handles BrateRix1.UnzippingFile
        ' Unzip to memory: the data comes back through ReturningBuffer and no file is written.
        eventArgs.DestinationMedium = bzDataMedium.bdmMemory
        ' Emptying the stream per entry keeps one entry's bytes from being prefixed to the next,
        ' and the same stream is reused.
        EntryData.SetLength(0)
    End Sub

    Private Sub BrateRix1_ReturningBuffer(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_ReturningBufferEventArgs) Handles BrateRix1.ReturningBuffer
        ' A call that carries no Data writes nothing, but its EndOfData is still honoured below.
        If eventArgs.Data IsNot Nothing Then
            EntryData.Write(eventArgs.Data, 0, eventArgs.Data.Length)
        End If
        ' The last part completes the entry: show its name and its text.
        If eventArgs.EndOfData Then
            ' The collected bytes are decoded as UTF-8, so binary entries show as garbled text.
            ' The stream keeps its bytes until the next UnzippingFile empties it.
            ResultsTextBox.Text = ResultsTextBox.Text _
                    & eventArgs.FileName & ":" & vbNewLine _
                    & System.Text.Encoding.UTF8.GetString(EntryData.ToArray()) & vbNewLine
        End If
    End Sub

    Private Sub BrateRix1_SkippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_SkippingFileEventArgs) Handles BrateRix1.SkippingFile
        ' The skipping reason is turned into text with GetDescription.
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "SkippingFile: " _
                & eventArgs.FileName _
                & " - " _
                & EvmeTro.BrateRix.GetDescription(bzValueType.bvtSkippingReason, eventArgs.SkippingReason) _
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

	Private Sub UnzipButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnzipButton.Click
        Dim FileList() As String
        Dim ErrorCode As bzError
        ResultsTextBox.Text = ""

        ' ZipFileName, the file lists and the password are all reset from the controls on every
        ' click.
        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        BrateRix1.FilesToExclude.Clear()
        BrateRix1.FilesToProcess.Clear()
        ' One mask a line; empty text means every entry.
        If FilesToProcessTextBox.Text <> "" Then
            FileList = FilesToProcessTextBox.Lines
            For i As Integer = 0 To UBound(FileList)
                BrateRix1.FilesToProcess.Add(FileList(i))
            Next
        End If
        ' An empty box sets an empty password.
        BrateRix1.Password = PasswordTextBox.Text

        ' The result line is appended after whatever entry texts the events have logged.
        ErrorCode = BrateRix1.Unzip()
        If ErrorCode <> bzError.berrSuccess Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If
    End Sub

    Private Sub DllUnzipMemForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This only asks the component to stop; the form still closes.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If
    End Sub

End Class
End Namespace

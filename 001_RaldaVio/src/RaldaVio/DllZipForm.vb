Imports EvmeTro
Imports RaldaVio.BrateRixModule

Namespace RaldaVio
''' <summary>
''' Zips files from a chosen source folder into the named zip and logs every zipped file, progress
''' step, skip and warning. Recursion, path keeping and encryption come from the form's controls.
''' </summary>
Friend Class DllZipForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One wrapper per form; ZipButton_Click pushes every setting to it again on each click.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    Private Sub BrateRix1_ZippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_ZippingFileEventArgs) Handles BrateRix1.ZippingFile
        ' The wrapper passes only the name for this event, so this handler can log but not change
        ' anything.
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "ZippingFile: " _
                & eventArgs.FileName _
                & "... " & vbNewLine
    End Sub

    Private Sub BrateRix1_FileProgress(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_FileProgressEventArgs) Handles BrateRix1.FileProgress
        ' One line per progress event, so a large file yields several lines. Both sizes are UInt64
        ' values the wrapper joined from High/Low pairs.
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "FileProgress: " _
                & eventArgs.FileName _
                & " - " _
                & CStr(eventArgs.FilePercentage) _
                & "% (" _
                & CStr(eventArgs.FileProcessedBytes) _
                & " / " _
                & CStr(eventArgs.FileUncompressedSize) _
                & ")..." & vbNewLine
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

    Private Sub BrateRix1_Warning(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_WarningEventArgs) Handles BrateRix1.Warning
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "Warning: " _
                & eventArgs.FileName _
                & " - " _
                & EvmeTro.BrateRix.GetDescription(bzValueType.bvtWarning, eventArgs.WarningCode) _
                & vbNewLine
    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click
        ' Unlike the unzip and delete forms, this filter offers no self-extracting archives.
        OpenFileDialog1.Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        ' The zip file may not exist yet: zipping creates it.
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.InitialDirectory = "C:\"
        ' Clearing FileName stops the dialog from prefilling the previous choice.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ZipFileNameTextBox.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BrowseSourceFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSourceFolderButton.Click
        Dim BrowserDialog As New FolderBrowserDialog

        BrowserDialog.Description = "Please select source folder:"
        ' Preset from the text box, so the dialog opens at the folder last entered.
        BrowserDialog.SelectedPath = SourceFolderTextBox.Text
        If BrowserDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SourceFolderTextBox.Text = BrowserDialog.SelectedPath
        End If
    End Sub

	Private Sub ClearFilesToProcessButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearFilesToProcessButton.Click
        FilesToProcessTextBox.Text = ""
	End Sub

	Private Sub ZipButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZipButton.Click
        Dim FileList() As String
        Dim ErrorCode As bzError
        ResultsTextBox.Text = ""

        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        ' Every setting is written to the component on each click, so edits made between clicks
        ' take effect on the next Zip.
        BrateRix1.SourceFolder = SourceFolderTextBox.Text

        BrateRix1.FilesToExclude.Clear()
        BrateRix1.FilesToProcess.Clear()
        ' One mask a line; empty text means every file of the source folder.
        If FilesToProcessTextBox.Text <> "" Then
            FileList = FilesToProcessTextBox.Lines
            For i As Integer = 0 To UBound(FileList)
                BrateRix1.FilesToProcess.Add(FileList(i))
            Next
        End If

        ' Both flags are taken from their check boxes on every click.
        BrateRix1.RecurseSubfolders = RecurseSubfoldersCheckBox.Checked
        BrateRix1.PreservePaths = PreservePathsCheckBox.Checked
        ' StringToEncryptionMethod maps the combo's text to a bzEncryptionMethod. The Load handler
        ' selects index 0 so there is always text to map.
        BrateRix1.EncryptionMethod = StringToEncryptionMethod(EncryptionMethodComboBox.Text)
        ' Sent even when the encryption method is None; an empty box sets an empty password.
        BrateRix1.Password = PasswordTextBox.Text

        ' The result line is appended after whatever the events have logged during the operation.
        ErrorCode = BrateRix1.Zip()
        If ErrorCode <> bzError.berrSuccess Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If
    End Sub

    Private Sub DllZipForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This only asks the component to stop; the form still closes.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If
    End Sub

    ''' <summary>
    ''' Runs once when the form loads, before any button can be clicked.
    ''' </summary>
    Private Sub DllZipForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The items are "None", "Standard" and "AES", the texts StringToEncryptionMethod reads.
        EncryptionMethodComboBox.SelectedIndex = 0
    End Sub

End Class
End Namespace

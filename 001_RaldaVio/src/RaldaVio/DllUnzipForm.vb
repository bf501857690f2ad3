' Provides a Windows Forms front end that copies the user's settings onto one long-lived BrateRix
' instance and calls its Unzip method. While Unzip runs, the instance raises events, and the
' handlers here turn each one into a line in ResultsTextBox. Some handlers ask the user through a
' dialog and write the answer back into the event arguments. UnzipButton_Click clears the log,
' resets the file collections and sets every property before it calls Unzip. Load and the
' TextChanged handlers keep the date and size boxes from going empty, so the parsing before Unzip
' always has text to read.
Imports System.ComponentModel
Imports EvmeTro
Imports RaldaVio.BrateRixModule

Namespace RaldaVio
Friend Class DllUnzipForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One instance lives as long as the form, so its properties and collections carry over between
    ''' clicks; this is why every setting is assigned again on each Unzip click. WithEvents lets the
    ''' Handles clauses below bind to it.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    Private Sub BrateRix1_FileProgress(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_FileProgressEventArgs) Handles BrateRix1.FileProgress
        ' Each event appends one line to the log. For example, a file a.txt at 50 percent of 2000
        ' bytes logs "FileProgress: a.txt - 50% (1000 / 2000)...".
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

    ''' <summary>
    ''' The log line is started before the dialog opens, and each branch below finishes it, so it is
    ''' complete once the user answers.
    ''' </summary>
    Private Sub BrateRix1_IncorrectPassword(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_IncorrectPasswordEventArgs) Handles BrateRix1.IncorrectPassword
        Dim Password As String

        ResultsTextBox.Text = ResultsTextBox.Text _
                & "IncorrectPassword: " & eventArgs.FileName & " - "

        Password = PasswordForm.ShowPasswordDialog("The password for the file " & eventArgs.FileName & " is incorrect! Please re-enter password:")

        ' Cancelled is read from PasswordForm after the dialog returns, so it reflects the answer
        ' to this prompt.
        If PasswordForm.Cancelled Then
            eventArgs.Password = ""
            eventArgs.Cancel = True
            ResultsTextBox.Text = ResultsTextBox.Text & "User did not re-enter password..." & vbNewLine
        Else
            eventArgs.Password = Password
            eventArgs.Cancel = False
            ResultsTextBox.Text = ResultsTextBox.Text & "User re-entered password..." & vbNewLine
        End If
    End Sub

    Private Sub BrateRix1_ReplacingFile(ByVal sender As System.Object, ByVal e As EvmeTro.BrateRix_ReplacingFileEventArgs) Handles BrateRix1.ReplacingFile
        Dim Response As Short

        ResultsTextBox.Text = ResultsTextBox.Text _
                            & "ReplacingFile: " & e.FileName & "... "

        ' The MsgBox result is kept in a Short and compared with vbYes. Any answer other than Yes
        ' takes the branch that sets ReplaceFile to False.
        Response = MsgBox("Do you want to replace the existing file " & e.FileName & vbNewLine & vbNewLine & _
                            "      Last Modified: " & CStr(e.OrigLastModified) & vbNewLine & _
                            "      Size:                " & CStr(e.OrigSize) & vbNewLine & vbNewLine & _
                            "with this one?" & vbNewLine & vbNewLine & _
                            "      Last Modified: " & CStr(e.LastModified) & vbNewLine & _
                            "      Size:                 " & CStr(e.Size), vbYesNo Or vbQuestion, "Replace File Dialog")

        If Response = vbYes Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Yes" & vbNewLine
            e.ReplaceFile = True
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "No" & vbNewLine
            e.ReplaceFile = False
        End If
    End Sub

    Private Sub BrateRix1_SkippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_SkippingFileEventArgs) Handles BrateRix1.SkippingFile
        ' GetDescription turns the numeric skipping reason into text. It is the same lookup used
        ' for warnings and errors, with a different value type.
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

    Private Sub BrateRix1_UnzippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_UnzippingFileEventArgs) Handles BrateRix1.UnzippingFile
        ResultsTextBox.Text = ResultsTextBox.Text _
                & "UnzippingFile: " _
                & eventArgs.FileName _
                & "... " & vbNewLine
    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click
        'set up and display open file dialog
        OpenFileDialog1.Filter = _
                    "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|" _
                    & "Self Extracting Archives (*.exe)|*.exe|" _
                    & "All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = "" 'make sure we clear this - otherwise the initial directory cannot be set
        ' Passing Me makes the dialog modal to this form. The text box changes only when the user
        ' confirms with OK.
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'user chose a file - now display it
            ZipFileNameTextBox.Text = OpenFileDialog1.FileName
        End If
    End Sub

	Private Sub ClearFilesToProcessButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearFilesToProcessButton.Click
        FilesToProcessTextBox.Text = ""
	End Sub

	Private Sub UnzipButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnzipButton.Click
        Dim FileList() As String
        Dim ErrorCode As bzError
        ' The log is emptied first, so the lines that events append during this run are not mixed
        ' with those from earlier runs.
        ResultsTextBox.Text = ""

        'set the ZipFileName property
        BrateRix1.ZipFileName = ZipFileNameTextBox.Text

        'set the DestinationFolder property
        BrateRix1.DestinationFolder = DestinationFolderTextBox.Text

        'clear both the files to exclude and files to process collections
        BrateRix1.FilesToExclude.Clear()
        ' Both collections are cleared because BrateRix1 is reused; otherwise entries from the
        ' previous click would still apply.
        BrateRix1.FilesToProcess.Clear()

        'add each line in the files to process text box to the files to process collection in BrateRix1
        If FilesToProcessTextBox.Text <> "" Then
            ' Each line of the box, ended by CR LF or LF alone, becomes one entry.
            ' Empty text is skipped so that no empty entry is added.
            FileList = FilesToProcessTextBox.Lines
            ' For box text "a.txt" and "b.txt" on two lines, Lines holds two entries and each is
            ' added in order.
            For i As Integer = 0 To UBound(FileList)
                BrateRix1.FilesToProcess.Add(FileList(i))
            Next
        End If

        'set the preserve paths property
        BrateRix1.PreservePaths = PreservePathsCheckBox.Checked

        'set the password property
        BrateRix1.Password = PasswordTextBox.Text

        'set the Filters property using the values from the form
        BrateRix1.Filters.ExcludeOlderDate = ExcludeOlderDateCheckBox.CheckState
        ' The CheckState value of each box is passed straight through, with no mapping in this
        ' form.
        BrateRix1.Filters.ExcludeExisting = ExcludeExistingCheckBox.CheckState
        BrateRix1.Filters.ExcludeNotExisting = ExcludeNotExistingCheckBox.CheckState
        ' CDate and CULng throw on text that does not parse, and CULng also throws on a negative
        ' number. The TextChanged handlers only stop the boxes from being empty, so other bad text
        ' is logged here and nothing is unzipped.
        Try
            ' CDate parses with the current culture, the same culture Load used to format the
            ' defaults, so the default text parses back to the same dates. Any assignment that ran
            ' before a failing one stays on BrateRix1 until the next click assigns it again.
            BrateRix1.Filters.MinDate = CDate(MinDateTextBox.Text)
            BrateRix1.Filters.MaxDate = CDate(MaxDateTextBox.Text)
            BrateRix1.Filters.MinSize = CULng(MinSizeTextBox.Text)
            BrateRix1.Filters.MaxSize = CULng(MaxSizeTextBox.Text)
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & ex.Message
            Exit Sub
        End Try
        ' The attribute filters are reached only after all four date and size values have parsed,
        ' because a parse error leaves the method first.
        BrateRix1.Filters.RequiredAttributes = StringToAttributes(RequiredAttributesTextBox.Text)
        BrateRix1.Filters.ExcludedAttributes = StringToAttributes(ExcludedAttributesTextBox.Text)

        'unzip the files using BrateRix1's events for progress
        ErrorCode = BrateRix1.Unzip()
        ' Only a result other than berrSuccess is looked up as an error description. Either
        ' message goes after the lines logged by events during Unzip.
        If ErrorCode <> bzError.berrSuccess Then
            'an error has occured - use the GetDescription function of the control to return descriptive text
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If
    End Sub

    Private Sub DllUnzipForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Abort is set only while an operation is running. e.Cancel is not touched, so the form
        ' still closes.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            'cancel the current operation
            BrateRix1.Abort = True
        End If
    End Sub

    Private Sub DllUnzipForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' CStr of the parsed dates writes them in the current culture's format. Setting Text
        ' raises TextChanged, which does nothing here because the new text is not empty.
        MinDateTextBox.Text = CStr(CDate("1900-1-1 12:00:00 AM"))
        MaxDateTextBox.Text = CStr(CDate("9999-12-31 12:00:00 AM"))
        MinSizeTextBox.Text = CStr(0)
        MaxSizeTextBox.Text = CStr(0)
    End Sub

    Private Sub BrateRix1_ProvideDisk(ByVal sender As System.Object, ByVal e As EvmeTro.BrateRix_ProvideDiskEventArgs) Handles BrateRix1.ProvideDisk
        ' A new dialog is created for each disk request. Its description repeats the disk number
        ' and file name given by the event.
        Dim DiskSelectionDialog As New FolderBrowserDialog

        ResultsTextBox.Text = ResultsTextBox.Text _
            & "ProvideDisk: #" _
            & CStr(e.DiskNumber) _
            & " (" _
            & e.FileName _
            & ")... "

        'initialize the dialog
        DiskSelectionDialog.Description = "Please provide Disk #" & CStr(e.DiskNumber) & " (" & e.FileName & "):"

        'display the dialog
        If DiskSelectionDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'the user selected a folder (presumably where they moved the disk to) - now update the filepath
            'to the new location
            e.FilePath = DiskSelectionDialog.SelectedPath
            ' Only the OK branch sets FilePath and DiskProvided. On cancel, both keep the values
            ' the event arrived with.
            e.DiskProvided = True
            ResultsTextBox.Text = ResultsTextBox.Text _
                & "User provided disk..." & vbNewLine
        Else
            ResultsTextBox.Text = ResultsTextBox.Text _
                & "User did not provide disk..." & vbNewLine
        End If
    End Sub

    Private Sub BrowseDestinationFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseDestinationFolderButton.Click
        Dim BrowserDialog As New FolderBrowserDialog

        BrowserDialog.Description = "Please select destination folder:"
        ' The dialog opens at the folder already typed in the box, if there is one.
        BrowserDialog.SelectedPath = DestinationFolderTextBox.Text
        If BrowserDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'set the new path as the destination folder
            DestinationFolderTextBox.Text = BrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub MinSizeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinSizeTextBox.TextChanged
        ' Assigning "0" raises TextChanged once more, but the text is no longer empty, so the
        ' handler stops after that one extra call. Deleting all the text makes 0 appear at once.
        If MinSizeTextBox.Text = "" Then
            MinSizeTextBox.Text = "0"
        End If
    End Sub

    Private Sub MaxSizeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxSizeTextBox.TextChanged
        If MaxSizeTextBox.Text = "" Then
            MaxSizeTextBox.Text = "0"
        End If
    End Sub

    Private Sub MinDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinDateTextBox.TextChanged
        If MinDateTextBox.Text = "" Then
            ' This restores the same default that Load writes, so an emptied box goes back to its
            ' starting value.
            MinDateTextBox.Text = CStr(CDate("1900-1-1 12:00:00 AM"))
        End If
    End Sub

    Private Sub MaxDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxDateTextBox.TextChanged
        If MaxDateTextBox.Text = "" Then
            ' This matches Load's default upper date, which keeps the box parseable by CDate when
            ' Unzip is clicked.
            MaxDateTextBox.Text = CStr(CDate("9999-12-31 12:00:00 AM"))
        End If
    End Sub

End Class
End Namespace

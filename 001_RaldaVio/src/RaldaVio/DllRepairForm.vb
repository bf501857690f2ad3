' Repairs a zip archive with the EvmeTro.BrateRix component. The user picks an input archive and
' an output path, and the repair button passes both to RepairZip. Events from the component are
' handled here: progress, repair, skip and warning lines go into ResultsTextBox. The user is also
' asked for a missing disk folder or whether to overwrite an existing file, and the answers go
' back by setting properties on the event arguments. Closing the form during an active operation
' sets Abort on the component.
Option Explicit On

Imports EvmeTro
Imports EvmeTro.BrateRix
Imports System.IO

Namespace RaldaVio
Partial Friend Class DllRepairForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to this one instance, which every
    ''' handler and button on the form shares.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    Private Sub BrateRix1_FileProgress(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_FileProgressEventArgs) Handles BrateRix1.FileProgress
        ' Each event appends a CrLf-terminated line, so the log grows over the whole repair and is
        ' only cleared when RepairButton is clicked again.
        ResultsTextBox.Text = ResultsTextBox.Text & "FileProgress: " & eventArgs.FileName & " - " & eventArgs.FilePercentage & "% (" & eventArgs.FileProcessedBytes & " / " & eventArgs.FileUncompressedSize & ")..." & ControlChars.CrLf
    End Sub

    Private Sub BrateRix1_ProvideDisk(ByVal sender As Object, ByVal e As EvmeTro.BrateRix_ProvideDiskEventArgs) Handles BrateRix1.ProvideDisk
        Dim f As New FolderBrowserDialog
        ' No CrLf is appended here, so the user's answer written below finishes this same log
        ' line.
        ResultsTextBox.Text = ResultsTextBox.Text & "ProvideDisk: #" & e.DiskNumber & " (" & e.FileName & ")... "
        f.Description = "Please provide Disk #" & e.DiskNumber & " (" & e.FileName & "):"
        ' FilePath and DiskProvided are only set when the user confirms a folder; on cancel the
        ' event arguments are left as they arrived.
        If f.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            e.FilePath = f.SelectedPath
            e.DiskProvided = True
            ResultsTextBox.Text = ResultsTextBox.Text & "User provided disk..." & ControlChars.CrLf
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "User did not provide disk..." & ControlChars.CrLf
        End If
    End Sub

    Private Sub BrateRix1_RepairingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_RepairingFileEventArgs) Handles BrateRix1.RepairingFile
        ResultsTextBox.Text = ResultsTextBox.Text & "RepairingFile: " & eventArgs.FileName & "... " & ControlChars.CrLf
    End Sub

    Private Sub BrateRix1_ReplacingFile(ByVal sender As Object, ByVal e As EvmeTro.BrateRix_ReplacingFileEventArgs) Handles BrateRix1.ReplacingFile
        ' As with ProvideDisk, the line is left open for the Yes or No that follows.
        ResultsTextBox.Text = ResultsTextBox.Text & "ReplacingFile: " & e.FileName & "... "
        Dim ans As Short = MsgBox("Do you want to replace the existing file " & e.FileName & ControlChars.CrLf & ControlChars.CrLf & _
                       "      Last Modified: " & e.OrigLastModified & ControlChars.CrLf & _
                       "      Size:                " & e.OrigSize & ControlChars.CrLf & ControlChars.CrLf & _
                       "with this one?" & ControlChars.CrLf & ControlChars.CrLf & _
                       "      Last Modified: " & e.LastModified & ControlChars.CrLf & _
                       "      Size:                 " & e.Size, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Replace File Dialog")
        ' Any result other than Yes, including closing the box, sets ReplaceFile to False and
        ' keeps the existing file.
        If ans = MsgBoxResult.Yes Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Yes" & ControlChars.CrLf
            e.ReplaceFile = True
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "No" & ControlChars.CrLf
            e.ReplaceFile = False
        End If
    End Sub

    Private Sub BrateRix1_SkippingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_SkippingFileEventArgs) Handles BrateRix1.SkippingFile
        ' GetDescription turns the numeric reason code into text; the bzValueType argument selects
        ' which kind of code is being described.
        ResultsTextBox.Text = ResultsTextBox.Text & "SkippingFile: " & eventArgs.FileName & " - " & GetDescription(bzValueType.bvtSkippingReason, eventArgs.SkippingReason) & ControlChars.CrLf
    End Sub

    Private Sub BrateRix1_Warning(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_WarningEventArgs) Handles BrateRix1.Warning
        ResultsTextBox.Text = ResultsTextBox.Text & "Warning: " & eventArgs.FileName & " - " & GetDescription(bzValueType.bvtWarning, eventArgs.WarningCode) & ControlChars.CrLf
    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click

        OpenFileDialog1.Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|Self Extracting Archives (*.exe)|*.exe|All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        ' OpenFileDialog1 is shared with BrowseOutputFileButton, so every property it depends on
        ' is assigned again before showing it.
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ZipFileNameTextBox.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub RepairButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RepairButton.Click

        ' Clearing first means each run's log starts empty.
        ResultsTextBox.Text = ""

        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        BrateRix1.OutputFileName = OutputFileNameTextBox.Text

        ' The result is a bzError code; only berrSuccess counts as success, and any other value is
        ' reported through GetDescription.
        Dim res As bzError = BrateRix1.RepairZip

        If res <> bzError.berrSuccess Then
            ResultsTextBox.Text = ResultsTextBox.Text & "Error encountered during operation: " & GetDescription(bzValueType.bvtError, res)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text & "Operation completed successfully!"
        End If

    End Sub

    Private Sub BrowseOutputFileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseOutputFileButton.Click

        OpenFileDialog1.Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|Self Extracting Archives (*.exe)|*.exe|All Files (*.*)|*.*"
        OpenFileDialog1.Multiselect = False
        ' The output archive may not exist yet, so the dialog must accept a name for a new file.
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            OutputFileNameTextBox.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub DllRepairForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Abort is only requested while the component reports a non-idle operation; the close
        ' itself is not cancelled.
        If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If
    End Sub

    Private Sub DllRepairForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace

Namespace RaldaVio

Friend Class DllConvertForm

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to this instance's events. The same instance
    ''' serves every conversion, so its settings are reassigned before each Convert call.
    ''' </summary>
    Private WithEvents BrateRix1 As New EvmeTro.BrateRix

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' ConvertButton_Click has no Handles clause, so this is its only wiring; adding one as
        ' well would run the conversion twice per click.
        AddHandler ConvertButton.Click, AddressOf ConvertButton_Click
    End Sub

    Private Sub BrateRix1_ProvideDisk(ByVal sender As Object, ByVal e As EvmeTro.BrateRix_ProvideDiskEventArgs) Handles BrateRix1.ProvideDisk

        Dim UserDiskDialog As New FolderBrowserDialog

        ResultsTextBox.Text &= "ProvideDisk: #" & CStr(e.DiskNumber) & " (" & e.FileName & ")... "

        With UserDiskDialog
            .Description = "Please provide Disk #" + CStr(e.DiskNumber) + " (" + e.FileName + "):"
        End With

        ' If the user cancels, FilePath and DiskProvided are left as they came in, and the log
        ' line ends with "User did not provide disk...".
        If UserDiskDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            e.FilePath = UserDiskDialog.SelectedPath
            e.DiskProvided = True

            ResultsTextBox.Text &= "User provided disk..." + ControlChars.NewLine
        Else
            ResultsTextBox.Text &= "User did not provide disk..." + ControlChars.NewLine
        End If

    End Sub

    Private Sub BrateRix1_ReplacingFile(ByVal eventSender As Object, ByVal eventArgs As EvmeTro.BrateRix_ReplacingFileEventArgs) Handles BrateRix1.ReplacingFile

        Dim Response As Short

        ResultsTextBox.Text = ResultsTextBox.Text & "ReplacingFile: " & eventArgs.FileName & "... "

        Response = MsgBox("Do you want to replace the existing file " & eventArgs.FileName & _
                                ControlChars.NewLine & ControlChars.NewLine & "      Last Modified: " & CStr(eventArgs.OrigLastModified) & _
                                ControlChars.NewLine & "      Size:                " & CStr(eventArgs.OrigSize) & _
                                ControlChars.NewLine & ControlChars.NewLine & "with this one?" & _
                                ControlChars.NewLine & ControlChars.NewLine & "      Last Modified: " & CStr(eventArgs.LastModified) & _
                                ControlChars.NewLine & "      Size:                 " & CStr(eventArgs.Size), _
                                MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Replace File Dialog")

        ' Both answers set ReplaceFile explicitly, so the outcome never depends on the value the
        ' event args arrived with.
        If Response = MsgBoxResult.Yes Then
            ResultsTextBox.Text = ResultsTextBox.Text + "Yes" + ControlChars.NewLine
            eventArgs.ReplaceFile = True
        Else
            ResultsTextBox.Text = ResultsTextBox.Text + "No" + ControlChars.NewLine
            eventArgs.ReplaceFile = False
        End If

    End Sub

    Private Sub BrateRix1_Warning(ByVal eventSender As Object, ByVal eventArgs As EvmeTro.BrateRix_WarningEventArgs) Handles BrateRix1.Warning

        ' The warning code becomes text through GetDescription with bvtWarning; the error path in
        ' ConvertButton_Click uses bvtError instead.
        ResultsTextBox.Text = ResultsTextBox.Text + "Warning: " + eventArgs.FileName + " - " + EvmeTro.BrateRix.GetDescription(EvmeTro.bzValueType.bvtWarning, eventArgs.WarningCode) + ControlChars.NewLine

    End Sub

    Private Sub BrowseSfxFileNameButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseSfxFileNameButton.Click

        ' OpenFileDialog1 is shared with the zip browse button, so filter, start folder and file
        ' name are reset on every use. CheckFileExists is False so the user can name a
        ' self-extractor that does not exist yet, as the output of Zip to Sfx.
        With OpenFileDialog1
            .Filter = "Self Extracting Archives (*.exe)|*.exe|All Files (*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = False
            .InitialDirectory = "C:\"
            .FileName = ""
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                SfxFileNameTextBox.Text = .FileName
            End If
        End With

    End Sub

    Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileNameButton.Click

        ' This is the same shared dialog as the Sfx browse button. The *.zip;*.zipx pattern puts
        ' both extensions under one filter entry.
        With OpenFileDialog1
            .Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|All Files (*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = False
            .InitialDirectory = "C:\"
            .FileName = ""
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ZipFileNameTextBox.Text = .FileName
            End If
        End With

    End Sub

    Private Sub ConvertButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim ErrorCode As EvmeTro.bzError

        ' Cleared first so the event lines and the final result describe only this run.
        ResultsTextBox.Text = ""

        ' Every setting is copied from the form on each click, empty text boxes included, so no
        ' value from an earlier run carries over.
        BrateRix1.ZipFileName = ZipFileNameTextBox.Text
        BrateRix1.SfxFileName = SfxFileNameTextBox.Text
        BrateRix1.SfxDefaultDestinationFolder = SfxDestinationFolderTextBox.Text
        BrateRix1.SfxMessages(EvmeTro.bzSfxMessages.bsmStartup) = SfxStartupMessageTextBox.Text
        BrateRix1.SfxMessages(EvmeTro.bzSfxMessages.bsmAboutBox) = SfxAboutMessageTextBox.Text
        BrateRix1.SfxReadmeFile = SfxReadmeFileTextBox.Text
        BrateRix1.SfxRunAfter = SfxRunAfterTextBox.Text
        BrateRix1.SfxRequireAdmin = SfxRequireAdminCheckBox.Checked
        ' Above 0, the zip written from a self-extractor is split into volumes of this many bytes.
        ' Text that is no unsigned number is logged, and nothing is converted.
        Try
            BrateRix1.SplitSize = CULng(SplitSizeTextBox.Text)
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ResultsTextBox.Text = ResultsTextBox.Text + "Error encountered during operation: " + ex.Message
            Exit Sub
        End Try

        ' Index 0 is Zip to Sfx; any other index, including -1 with nothing selected, converts Sfx
        ' to Zip.
        If ConversionTypeComboBox.SelectedIndex = 0 Then 'Zip to Sfx
            ErrorCode = BrateRix1.Convert(EvmeTro.bzConversionType.bctZipToSfx)
        Else 'Sfx to Zip
            ErrorCode = BrateRix1.Convert(EvmeTro.bzConversionType.bctSfxToZip)
        End If

        ' Convert's bzError result is the only success signal checked here; anything other than
        ' berrSuccess is described through GetDescription with bvtError.
        If ErrorCode <> EvmeTro.bzError.berrSuccess Then
            ResultsTextBox.Text = ResultsTextBox.Text + "Error encountered during operation: " + EvmeTro.BrateRix.GetDescription(EvmeTro.bzValueType.bvtError, ErrorCode)
        Else
            ResultsTextBox.Text = ResultsTextBox.Text + "Operation completed successfully!"
        End If

    End Sub

    Private Sub DllConvertForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Setting Abort only asks a running operation to stop; the close itself is not cancelled.
        If BrateRix1.CurrentOperation <> EvmeTro.bzOperation.boIdle Then
            BrateRix1.Abort = True
        End If

    End Sub

    Private Sub DllConvertForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Index 0 gives the Zip to Sfx layout, and "0" means no splitting.
        ConversionTypeComboBox.SelectedIndex = 0
        SplitSizeTextBox.Text = CStr(0)

    End Sub

    Private Sub SplitSizeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitSizeTextBox.TextChanged

        ' Keeps the box from staying empty, so CULng in ConvertButton_Click gets "0" rather than
        ' an empty string. Setting Text here raises TextChanged once more, which then finds "0"
        ' and stops.
        If SplitSizeTextBox.Text = "" Then
            SplitSizeTextBox.Text = "0"
        End If

    End Sub

    Private Sub ConversionTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionTypeComboBox.SelectedIndexChanged

        ' Both rows keep their x positions and swap y between 55 and 87, so the source file is
        ' always the top row. Each label sits 2 pixels below its text box. The two branches must
        ' stay mirror images.
        If ConversionTypeComboBox.SelectedIndex = 0 Then 'Zip to Sfx
            ' - Move Zip controls up.
            ZipFileNameLabel.Location = New Point(8, 57)
            ZipFileNameTextBox.Location = New Point(88, 55)
            BrowseZipFileNameButton.Location = New Point(504, 55)
            ' - Move Sfx controls down.
            SfxFileNameLabel.Location = New Point(8, 89)
            SfxFileNameTextBox.Location = New Point(88, 87)
            BrowseSfxFileNameButton.Location = New Point(504, 87)
        Else 'Sfx to Zip
            ' - Move Zip controls down.
            ZipFileNameLabel.Location = New Point(8, 89)
            ZipFileNameTextBox.Location = New Point(88, 87)
            BrowseZipFileNameButton.Location = New Point(504, 87)
            ' - Move Sfx controls up.
            SfxFileNameLabel.Location = New Point(8, 57)
            SfxFileNameTextBox.Location = New Point(88, 55)
            BrowseSfxFileNameButton.Location = New Point(504, 55)
        End If

    End Sub

End Class
End Namespace

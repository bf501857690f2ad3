Option Strict Off
Option Explicit On

Imports EvmeTro
Imports System.Windows.Forms

Namespace RaldaVio
Friend Class DllListForm
  Inherits System.Windows.Forms.Form
  ' Component to be used for listing
  Private WithEvents BrateRix1 As EvmeTro.BrateRix = New EvmeTro.BrateRix

  Private Sub BrateRix1_ListingFile(ByVal eventSender As System.Object, ByVal eventArgs As EvmeTro.BrateRix_ListingFileEventArgs) Handles BrateRix1.ListingFile
    ' A new file is listed: add it to the list
    ResultsListView.Items.Add(eventArgs.FileName)

    Dim ItemIndex As Integer
    ' Items.Add has just appended the new row, so Count - 1 is its index. The sub-items must be
    ' added in the same order as the columns in the designer's Columns.AddRange, or the values
    ' land under the wrong headers.
    ItemIndex = ResultsListView.Items.Count
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(BrateRixModule.CompressionMethodToString(eventArgs.CompressionMethod))
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.UncompressedSize)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.CompressedSize)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.CompressionFactor)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.CRC32)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.LastModified)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.LastAccessed)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.Created)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(BrateRixModule.AttributesToString(eventArgs.Attributes))
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(BrateRixModule.EncryptionMethodToString(eventArgs.EncryptionMethod))
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.DiskNumber)
    ResultsListView.Items(ItemIndex - 1).SubItems.Add(eventArgs.Comment)
  End Sub

  Private Sub BrowseZipFileButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrowseZipFileButton.Click
    ' Browse to the zip file
    Me.OpenFileDialog1.Filter = "Zip Files (*.zip, *.zipx)|*.zip;*.zipx|Self Extracting Archives (*.exe)|*.exe|All Files (*.*)|*.*"
    Me.OpenFileDialog1.Multiselect = False
    Me.OpenFileDialog1.InitialDirectory = "C:\"
    ' Clears the previous pick so the dialog does not open prefilled with it.
    Me.OpenFileDialog1.FileName = ""

    ' Only OK updates the file name box; Cancel leaves it unchanged.
    If Me.OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
      ZipFileNameTextBox.Text = Me.OpenFileDialog1.FileName
    End If
  End Sub

  Private Sub ListButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListButton.Click
    ' Execute a List action from the zip component
    Dim theError As bzError = Nothing

    ' clear the file listbox
    ResultsListView.Items.Clear()

    ' set the zip file name
    BrateRix1.ZipFileName = ZipFileNameTextBox.Text

    ' clear the file and exclude lists
    BrateRix1.FilesToProcess.Clear()
    BrateRix1.FilesToExclude.Clear()

    ' build the filters
    Try
      BrateRix1.Filters.MinDate = CDate(MinDateTextBox.Text)
      ' The TextChanged handlers put a default back into any emptied box, so these conversions never
      ' see empty text. Text that is no date or no unsigned number in the current culture is
      ' reported, and nothing is listed.
      BrateRix1.Filters.MaxDate = CDate(MaxDateTextBox.Text)
      BrateRix1.Filters.MinSize = CULng(MinSizeTextBox.Text)
      BrateRix1.Filters.MaxSize = CULng(MaxSizeTextBox.Text)
    Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
      Exit Sub
    End Try

    BrateRix1.Filters.RequiredAttributes = BrateRixModule.StringToAttributes(RequiredAttributesTextBox.Text)
    BrateRix1.Filters.ExcludedAttributes = BrateRixModule.StringToAttributes(ExcludedAttributesTextBox.Text)

    ' do the List action
    ResultsListView.BeginUpdate()

    ' display the hour glass cursor
    Me.Cursor = Cursors.WaitCursor

    theError = BrateRix1.List()

    ResultsListView.EndUpdate()

    ' display the standard cursor
    Me.Cursor = Cursors.Arrow

    ' handle error, if any
    If theError <> bzError.berrSuccess Then
      MsgBox(EvmeTro.BrateRix.GetDescription(bzValueType.bvtError, theError), MsgBoxStyle.Exclamation, "Error")
    End If
  End Sub

  Private Sub DllListForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
    ' Closing is not cancelled; the running operation is only asked to stop through Abort.
    If BrateRix1.CurrentOperation <> bzOperation.boIdle Then
      ' a zip operation is in progress: abort it
      BrateRix1.Abort = True
    End If
  End Sub

  Private Sub DllListForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    ' init form
    MinDateTextBox.Text = CDate("1900-1-1 12:00:00 AM")
    MaxDateTextBox.Text = CDate("9999-12-31 12:00:00 AM")
    ' The integer 0 becomes the text "0".
    MinSizeTextBox.Text = 0
    MaxSizeTextBox.Text = 0
  End Sub

  Private Sub BrateRix1_ProvideDisk(ByVal sender As Object, ByVal e As EvmeTro.BrateRix_ProvideDiskEventArgs) Handles BrateRix1.ProvideDisk
    ' Need to provide a disk (pth in thw FilePath argument) to process file from a different disk#

    ' In the demo, we are asking the user for a directory path
    Dim openFileDialog As FolderBrowserDialog = New FolderBrowserDialog
    openFileDialog.Description = "Please provide Disk #" & e.DiskNumber & " (" & e.FileName & "):"

    ' On Cancel, neither FilePath nor DiskProvided is set.
    If openFileDialog.ShowDialog(Me) = DialogResult.OK Then
      ' set the FilePath argument with the provided disk
      e.FilePath = openFileDialog.SelectedPath
      ' Indicate that we handle this event:
      e.DiskProvided = True
    End If
  End Sub

  Private Sub MinSizeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinSizeTextBox.TextChanged
    ' Setting Text here raises TextChanged once more. The text is then non-empty, so it stops
    ' after one pass.
    If MinSizeTextBox.Text = "" Then MinSizeTextBox.Text = 0
  End Sub

  Private Sub MaxSizeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxSizeTextBox.TextChanged
    If MaxSizeTextBox.Text = "" Then MaxSizeTextBox.Text = 0
  End Sub

  Private Sub MinDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinDateTextBox.TextChanged
    If MinDateTextBox.Text = "" Then MinDateTextBox.Text = CDate("1900-1-1 12:00:00 AM")
  End Sub

  Private Sub MaxDateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxDateTextBox.TextChanged
    If MaxDateTextBox.Text = "" Then MaxDateTextBox.Text = CDate("9999-12-31 12:00:00 AM")
  End Sub

  Private Sub ResultsListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsListView.SelectedIndexChanged

  End Sub
End Class
End Namespace

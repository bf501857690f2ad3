Namespace RaldaVio

''' <summary>The Listing example and the rules of reading a zip that it rests on.</summary>
Public Class ListingTests

    <Fact>
    Public Sub ListButtonShowsEveryColumnOfEachEntry()
        Dim Folder As String = NewFolder()
        ' Two entries are written: an 11-byte "hello world" inside a folder path, and 5000
        ' repeated x characters.
        Dim ZipPath As String = WriteZip(Path.Combine(Folder, "list.zip"), "docs/hello.txt", "hello world", "big.txt", New String("x"c, 5000))
        Using Form As New DllListForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.ListButton.PerformClick()
            Assert.Equal(2, Form.ResultsListView.Items.Count)
            Dim Row = Form.ResultsListView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(Item) Item.Text).ToArray()
            ' The row holds the name, the method, the 11 uncompressed and 13 compressed bytes, and
            ' EntryTime in three time columns, followed by the remaining columns.
            Assert.Equal({"docs/hello.txt", "Deflate", "11", "13", "0", "222957957", CStr(EntryTime), CStr(EntryTime), CStr(EntryTime), "", "None", "0", ""}, Row)
            Dim Big As ListViewItem = Form.ResultsListView.Items(1)
            Assert.Equal("big.txt", Big.Text)
            ' Column 4 for 5000 identical characters is above 90, since they compress to almost
            ' nothing.
            Assert.True(CInt(Big.SubItems(4).Text) > 90)

            ' A minimum size leaves the small entry out.
            Form.MinSizeTextBox.Text = "100"
            Form.ListButton.PerformClick()
            Assert.Equal({"big.txt"}, Form.ResultsListView.Items.Cast(Of ListViewItem)().Select(Function(Item) Item.Text).ToArray())

            ' The largest size there is, its top bit set, lets every entry through; text that is no
            ' date is reported, and nothing is listed.
            Dim Shown As List(Of Form) = CloseWhenShown("Error")
            Form.MinSizeTextBox.Text = "0"
            ' ULong.MaxValue has its top bit set, yet it still works as a maximum that admits both
            ' entries.
            Form.MaxSizeTextBox.Text = CStr(ULong.MaxValue)
            Form.ListButton.PerformClick()
            Assert.Equal(2, Form.ResultsListView.Items.Count)
            Form.MinDateTextBox.Text = "not a date"
            Form.ListButton.PerformClick()
            ' The bad date shows exactly one error window and clears the list.
            Assert.Single(Shown)
            Assert.Empty(Form.ResultsListView.Items)
        End Using
    End Sub

    <Fact>
    Public Sub SelfExtractorPrefixStillLists()
        Dim Folder As String = NewFolder()
        Dim ZipPath As String = WriteZip(Path.Combine(Folder, "a.zip"), "a.txt", "A", "b.txt", "B")
        Dim SfxPath As String = Path.Combine(Folder, "a.exe")
        ' 1000 zero bytes placed in front of the zip stand where an extractor program would sit;
        ' the entries are still found.
        File.WriteAllBytes(SfxPath, New Byte(999) {}.Concat(File.ReadAllBytes(ZipPath)).ToArray())
        Dim Names As New List(Of String)
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.ListingFile, Sub(Sender, e) Names.Add(e.FileName)
        Component.ZipFileName = SfxPath
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.List())
        Assert.Equal({"a.txt", "b.txt"}, Names.ToArray())
    End Sub

    <Fact>
    Public Sub MissingZipGivesNoZipFileAndItsDescription()
        Dim Component As New EvmeTro.BrateRix
        Component.ZipFileName = Path.Combine(NewFolder(), "none.zip")
        Assert.Equal(EvmeTro.bzError.berrNoZipFile, Component.List())
        Assert.Equal("The zip file does not exist.", EvmeTro.BrateRix.GetDescription(EvmeTro.bzValueType.bvtError, EvmeTro.bzError.berrNoZipFile))
        ' The failed List leaves the component idle again.
        Assert.Equal(EvmeTro.bzOperation.boIdle, Component.CurrentOperation)
    End Sub

End Class

End Namespace

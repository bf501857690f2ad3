Imports System.IO.Compression

Namespace RaldaVio

''' <summary>The SFX Convert example and the split archives it writes.</summary>
Public Class ConvertTests

    ''' <summary>
    ''' Drives DllConvertForm as a user would: index 0 turns the zip into an SFX, index 1 turns the
    ''' SFX back into a zip at ZipPath. It sets every field, clicks Convert and returns what the
    ''' form logged.
    ''' </summary>
    Private Shared Function Convert(ByVal ZipPath As String, ByVal SfxPath As String, ByVal ToSfx As Boolean, ByVal SplitSize As String) As String
        Using Form As New DllConvertForm
            Form.Show()
            Form.ConversionTypeComboBox.SelectedIndex = If(ToSfx, 0, 1)
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.SfxFileNameTextBox.Text = SfxPath
            Form.SfxStartupMessageTextBox.Text = "Welcome to the demo"
            Form.SplitSizeTextBox.Text = SplitSize
            Form.ConvertButton.PerformClick()
            Return Form.ResultsTextBox.Text
        End Using
    End Function

    ''' <summary>
    ''' Returns name=text pairs in entry order, so two archives compare equal only when their names,
    ''' order and contents all agree.
    ''' </summary>
    Private Shared Function Contents(ByVal ZipPath As String) As String()
        Using Archive As ZipArchive = ZipFile.OpenRead(ZipPath)
            Return Archive.Entries.Select(Function(Entry) Entry.FullName & "=" & New StreamReader(Entry.Open()).ReadToEnd()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub ConvertFormTurnsAZipIntoAnSfxAndBack()
        Dim Folder As String = NewFolder()
        Dim ZipPath As String = WriteZip(Path.Combine(Folder, "in.zip"), "a.txt", "alpha", "dir/b.txt", "beta")
        Dim SfxPath As String = Path.Combine(Folder, "in.exe")
        Assert.Equal("Operation completed successfully!", Convert(ZipPath, SfxPath, True, "0"))
        ' The startup message is stored as readable text in the produced exe.
        Assert.Contains("StartupMessage=Welcome to the demo", File.ReadAllText(SfxPath))
        Dim BackPath As String = Path.Combine(Folder, "back.zip")
        ' Converting back writes to the ZipPath argument, here a new file, and reads the SFX made
        ' above.
        Assert.Equal("Operation completed successfully!", Convert(BackPath, SfxPath, False, "0"))
        Assert.Equal(Contents(ZipPath), Contents(BackPath))

        ' A split size that is no unsigned number is logged, and nothing is written.
        Assert.StartsWith("Error encountered during operation:", Convert(ZipPath, Path.Combine(Folder, "bad.exe"), True, "abc"))
        ' The failed conversion creates no output file.
        Assert.False(File.Exists(Path.Combine(Folder, "bad.exe")))
    End Sub

    <Fact>
    Public Sub SplitArchiveListsAgainAndAsksForAMissingVolume()
        Dim Folder As String = NewFolder()
        ' Three thousand numbers of varied digits. The archive outgrows a single 2000-byte volume,
        ' so the z01 checks below have a file to find.
        Dim Text As String = String.Join(",", Enumerable.Range(0, 3000).Select(Function(i) (i * 7919 Mod 10007).ToString()))
        Dim ZipPath As String = WriteZip(Path.Combine(Folder, "big.zip"), "big.txt", Text, "small.txt", "small")
        Dim SfxPath As String = Path.Combine(Folder, "big.exe")
        Assert.Equal("Operation completed successfully!", Convert(ZipPath, SfxPath, True, "0"))
        Dim SplitPath As String = Path.Combine(Folder, "split.zip")
        ' A split size of 2000 writes split.zip and numbered volumes beside it, none larger than
        ' 2000 bytes.
        Assert.Equal("Operation completed successfully!", Convert(SplitPath, SfxPath, False, "2000"))
        Assert.True(File.Exists(Path.Combine(Folder, "split.z01")))
        Assert.True(New FileInfo(Path.Combine(Folder, "split.z01")).Length <= 2000)

        Dim Names As New List(Of String)
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.ListingFile, Sub(Sender, e) Names.Add(e.FileName)
        Component.ZipFileName = SplitPath
        ' Listing reads the entries across all volumes in their stored order.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.List())
        Assert.Equal({"big.txt", "small.txt"}, Names.ToArray())

        ' A split archive is not updated: Delete leaves it as it was.
        Dim Before() As Byte = File.ReadAllBytes(SplitPath)
        ' Delete refuses split archives with berrUpdateSplitZip, and the byte comparison shows
        ' nothing was rewritten.
        Assert.Equal(EvmeTro.bzError.berrUpdateSplitZip, Component.Delete())
        Assert.Equal(Before, File.ReadAllBytes(SplitPath))

        ' A volume moved away is asked for; unless a folder is given the listing fails.
        Dim Elsewhere As String = NewFolder()
        File.Move(Path.Combine(Folder, "split.z01"), Path.Combine(Elsewhere, "split.z01"))
        ' With no ProvideDisk handler, the missing volume ends the listing with
        ' berrDiskNotProvided.
        Assert.Equal(EvmeTro.bzError.berrDiskNotProvided, Component.List())
        ' The handler is asked for the volume by file name. It answers with the folder that now
        ' holds it and marks the disk as provided.
        AddHandler Component.ProvideDisk, Sub(Sender, e)
                                              Assert.Equal("split.z01", e.FileName)
                                              e.FilePath = Elsewhere
                                              e.DiskProvided = True
                                          End Sub
        Component.DestinationFolder = NewFolder()
        ' Unzipping succeeds across both folders, and the large entry comes out whole.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Unzip())
        Assert.Equal(Text, File.ReadAllText(Path.Combine(Component.DestinationFolder, "big.txt")))
    End Sub

    <Fact>
    Public Sub MissingSourceFileIsReported()
        Dim Folder As String = NewFolder()
        ' Each direction checks that its source exists and logs the matching description.
        Assert.Equal("Error encountered during operation: The zip file does not exist.", Convert(Path.Combine(Folder, "none.zip"), Path.Combine(Folder, "out.exe"), True, "0"))
        Assert.Equal("Error encountered during operation: The self-extracting file does not exist.", Convert(Path.Combine(Folder, "out.zip"), Path.Combine(Folder, "none.exe"), False, "0"))
    End Sub

End Class

End Namespace

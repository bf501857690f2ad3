Imports System.IO.Compression

Namespace RaldaVio

''' <summary>The Zipping and Zipping Memory File examples and the rules of zipping.</summary>
Public Class ZipTests

    ''' <summary>
    ''' Builds the fixture tree the tests rely on: a.txt and skip.log at the top and b.txt under
    ''' "sub". A non-recursive zip therefore sees only a.txt and skip.log, and a *.txt mask leaves
    ''' the .log out.
    ''' </summary>
    Private Shared Function SourceFolder() As String
        Dim Folder As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(Folder, "sub"))
        File.WriteAllText(Path.Combine(Folder, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(Folder, "sub", "b.txt"), "beta")
        File.WriteAllText(Path.Combine(Folder, "skip.log"), "log")
        Return Folder
    End Function

    ''' <summary>
    ''' Entry names are sorted so the assertions do not depend on the order the entries were
    ''' written. Names inside the archive use forward slashes, for example "sub/b.txt".
    ''' </summary>
    Private Shared Function EntryNames(ByVal ZipPath As String) As String()
        Using Archive As ZipArchive = ZipFile.OpenRead(ZipPath)
            Return Archive.Entries.Select(Function(Entry) Entry.FullName).OrderBy(Function(Name) Name).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub ZipFormZipsTheSourceFolderWithAesAndUnzipsBack()
        Dim ZipPath As String = Path.Combine(NewFolder(), "out.zip")
        Using Form As New DllZipForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.SourceFolderTextBox.Text = SourceFolder()
            Form.FilesToProcessTextBox.Text = "*.txt"
            ' The listing check below expects every entry to be WinZip AES, so index 2 of this
            ' combo box must select that method.
            Form.EncryptionMethodComboBox.SelectedIndex = 2
            Form.PasswordTextBox.Text = "pw"
            Form.ZipButton.PerformClick()
            Assert.EndsWith("Operation completed successfully!", Form.ResultsTextBox.Text)
            ' This line proves the form recursed into "sub" with its path kept. Together with
            ' a.txt, that makes the two entries the listing below expects.
            Assert.Contains("ZippingFile: sub/b.txt", Form.ResultsTextBox.Text)
        End Using
        Dim Methods As New List(Of EvmeTro.bzEncryptionMethod)
        Dim Component As New EvmeTro.BrateRix
        ' The ListingFile event fires once per entry, so Methods ends up with one encryption
        ' method per file in the archive.
        AddHandler Component.ListingFile, Sub(Sender, e) Methods.Add(e.EncryptionMethod)
        Component.ZipFileName = ZipPath
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.List())
        Assert.Equal({EvmeTro.bzEncryptionMethod.bemWinZipAES, EvmeTro.bzEncryptionMethod.bemWinZipAES}, Methods.ToArray())
        ' The archive is extracted with the same password into a fresh folder. Because paths were
        ' preserved, b.txt must come back under "sub".
        Component.DestinationFolder = NewFolder()
        Component.Password = "pw"
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Unzip())
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(Component.DestinationFolder, "a.txt")))
        Assert.Equal("beta", File.ReadAllText(Path.Combine(Component.DestinationFolder, "sub", "b.txt")))
    End Sub

    <Fact>
    Public Sub ZipMemFormAddsTheTypedFile()
        Dim ZipPath As String = Path.Combine(NewFolder(), "mem.zip")
        Using Form As New DllZipMemForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            ' A full Windows path is typed here, but the archive is expected to hold only
            ' "memo.txt". The directory part is therefore dropped from the entry name.
            Form.MemoryFileNameTextBox.Text = "C:\notes\memo.txt"
            Form.MemoryFileTextTextBox.Text = "memory text"
            Form.ZipButton.PerformClick()
            Assert.EndsWith("Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
        Using Archive As ZipArchive = ZipFile.OpenRead(ZipPath)
            ' Single() also asserts that the archive holds exactly one entry.
            Assert.Equal("memo.txt", Archive.Entries.Single().FullName)
            Assert.Equal("memory text", New StreamReader(Archive.Entries.Single().Open()).ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub ZipFormWithAnEmptyZipNameLogsAnError()
        ' The zip file name is left empty. The error must be the whole results text, with no
        ' progress lines before it.
        Using Form As New DllZipForm
            Form.Show()
            Form.SourceFolderTextBox.Text = SourceFolder()
            Form.ZipButton.PerformClick()
            Assert.Equal("Error encountered during operation: The zip file does not exist.", Form.ResultsTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MasksAndRecursionChooseTheFiles()
        ' One component is reused, so the settings pile up from step to step. Each step writes to
        ' a new zip path so the results do not mix.
        Dim Source As String = SourceFolder()
        Dim Component As New EvmeTro.BrateRix
        Component.SourceFolder = Source
        Component.ZipFileName = Path.Combine(NewFolder(), "top.zip")
        ' With the defaults (no recursion, no masks), every top-level file is zipped, including
        ' skip.log.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Zip())
        Assert.Equal({"a.txt", "skip.log"}, EntryNames(Component.ZipFileName))

        ' Turning on recursion adds sub/b.txt, and the *.log exclusion removes skip.log.
        Component.RecurseSubfolders = True
        Component.FilesToExclude.Add("*.log")
        Component.ZipFileName = Path.Combine(NewFolder(), "all.zip")
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Zip())
        Assert.Equal({"a.txt", "sub/b.txt"}, EntryNames(Component.ZipFileName))

        ' With paths no longer preserved and the single mask b.txt, only b.txt is stored, at the
        ' archive root.
        Component.PreservePaths = False
        Component.FilesToProcess.Add("b.txt")
        Component.ZipFileName = Path.Combine(NewFolder(), "flat.zip")
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Zip())
        Assert.Equal({"b.txt"}, EntryNames(Component.ZipFileName))

        ' The earlier mask must be cleared, or b.txt would still match. A mask that matches no
        ' file gives berrNothingToProcess.
        Component.FilesToProcess.Clear()
        Component.FilesToProcess.Add("*.none")
        Assert.Equal(EvmeTro.bzError.berrNothingToProcess, Component.Zip())
    End Sub

    <Fact>
    Public Sub ExistingZipIsUpdatedAndAnEntryOfTheSameNameReplaced()
        Dim Source As String = SourceFolder()
        ' The existing archive holds a.txt and kept.txt. Zipping a.txt into it must leave kept.txt
        ' untouched and replace a.txt.
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "old.zip"), "a.txt", "old alpha", "kept.txt", "kept")
        Dim Component As New EvmeTro.BrateRix
        Component.SourceFolder = Source
        Component.ZipFileName = ZipPath
        Component.FilesToProcess.Add("a.txt")
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Zip())
        Using Archive As ZipArchive = ZipFile.OpenRead(ZipPath)
            ' These names are not sorted. The order shows that the new a.txt comes after the kept
            ' entry.
            Assert.Equal({"kept.txt", "a.txt"}, Archive.Entries.Select(Function(Entry) Entry.FullName).ToArray())
            Assert.Equal("alpha", New StreamReader(Archive.GetEntry("a.txt").Open()).ReadToEnd())
            Assert.Equal("kept", New StreamReader(Archive.GetEntry("kept.txt").Open()).ReadToEnd())
        End Using
    End Sub

End Class

End Namespace

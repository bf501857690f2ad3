Imports System.Diagnostics
Imports System.IO.Compression

Namespace RaldaVio

''' <summary>The Deleting and Repair examples and the rules they rest on.</summary>
Public Class DeleteRepairTests

    ''' <summary>
    ''' Entry full names in archive order, read with the framework's own ZipArchive.
    ''' </summary>
    Private Shared Function EntryNames(ByVal ZipPath As String) As String()
        Using Archive As ZipArchive = ZipFile.OpenRead(ZipPath)
            Return Archive.Entries.Select(Function(Entry) Entry.FullName).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DeleteFormDeletesTheEntriesThatMatchTheMasks()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "d.zip"), "a.txt", "A", "b.log", "B", "c.txt", "C")
        Using Form As New DllDeleteForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            ' Two masks on two lines, ended by LF alone as Mono's text box ends them.
            Form.FilesToProcessTextBox.Text = "*.log" & vbLf & "c.txt"
            Form.DeleteButton.PerformClick()
            ' Only b.log and c.txt match the masks, and they are logged in archive order before
            ' the result line.
            Assert.Equal("DeletingFile: b.log... " & vbNewLine & "DeletingFile: c.txt... " & vbNewLine & "Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
        Assert.Equal({"a.txt"}, EntryNames(ZipPath))
    End Sub

    <Fact>
    Public Sub SkipFileKeepsAnEntryAndNoMatchLeavesTheZipAsItWas()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "k.zip"), "a.txt", "A", "b.txt", "B")
        Dim Component As New EvmeTro.BrateRix
        ' With no masks set every entry is offered to DeletingFile; setting SkipFile keeps a.txt
        ' while b.txt is deleted.
        AddHandler Component.DeletingFile, Sub(Sender, e) e.SkipFile = (e.FileName = "a.txt")
        Component.ZipFileName = ZipPath
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Delete())
        Assert.Equal({"a.txt"}, EntryNames(ZipPath))

        Dim Before() As Byte = File.ReadAllBytes(ZipPath)
        ' A mask that matches no entry gives berrNothingToProcess, and the byte comparison shows
        ' the zip was left untouched.
        Component.FilesToProcess.Add("none.*")
        Assert.Equal(EvmeTro.bzError.berrNothingToProcess, Component.Delete())
        Assert.Equal(Before, File.ReadAllBytes(ZipPath))
    End Sub

    <Fact>
    Public Sub RepairFormRebuildsATruncatedZip()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "cut.zip"), "a.txt", "alpha", "b.txt", "beta", "c.txt", "gamma")
        Dim Bytes() As Byte = File.ReadAllBytes(ZipPath)
        ' Dropping the last 40 bytes cuts off the end of the zip, where its directory is kept,
        ' while the entries' data before it stays intact.
        File.WriteAllBytes(ZipPath, Bytes.Take(Bytes.Length - 40).ToArray())
        Dim OutputPath As String = Path.Combine(NewFolder(), "fixed.zip")
        Using Form As New DllRepairForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.OutputFileNameTextBox.Text = OutputPath
            Form.RepairButton.PerformClick()
            ' Each recovered entry is logged; c.txt, the last one, is recovered as well.
            Assert.Contains("RepairingFile: c.txt", Form.ResultsTextBox.Text)
            Assert.EndsWith("Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
        Using Archive As ZipArchive = ZipFile.OpenRead(OutputPath)
            Assert.Equal({"a.txt", "b.txt", "c.txt"}, Archive.Entries.Select(Function(Entry) Entry.FullName).ToArray())
            Assert.Equal("gamma", New StreamReader(Archive.GetEntry("c.txt").Open()).ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub RepairAsksBeforeReplacingAnExistingOutput()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "in.zip"), "a.txt", "alpha")
        Dim OutputPath As String = Path.Combine(NewFolder(), "out.zip")
        ' "old output" is 10 bytes, the OrigSize the ReplacingFile handler checks.
        File.WriteAllText(OutputPath, "old output")
        Dim Replace As Boolean = False
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.ReplacingFile, Sub(Sender, e)
                                                Assert.Equal(10UL, e.OrigSize)
                                                e.ReplaceFile = Replace
                                            End Sub
        Component.ZipFileName = ZipPath
        Component.OutputFileName = OutputPath
        ' Declining to replace ends RepairZip with berrUserAbort, and the old output keeps its
        ' text.
        Assert.Equal(EvmeTro.bzError.berrUserAbort, Component.RepairZip())
        Assert.Equal("old output", File.ReadAllText(OutputPath))
        Replace = True
        ' The same call succeeds once the handler agrees, and the output is replaced by the
        ' rebuilt zip.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.RepairZip())
        Assert.Equal({"a.txt"}, EntryNames(OutputPath))
    End Sub

    <Fact>
    Public Sub RepairSkipsAnEntryCutOffBeforeItsDataDescriptor()
        Dim Source As String = NewFolder()
        File.WriteAllText(Path.Combine(Source, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(Source, "b.txt"), String.Join(",", Enumerable.Range(0, 3000).Select(Function(i) (i * 7919 Mod 10007).ToString())))
        ' zip writes to a pipe with data descriptors: the sizes follow each entry's data.
        Dim ZipPath As String = Path.Combine(NewFolder(), "piped.zip")
        ' Piping zip's output makes it write data descriptors, because it cannot go back and fill
        ' in the sizes.
        Dim Info As New ProcessStartInfo("sh", "-c ""zip -q - a.txt b.txt | cat > '" & ZipPath & "'""")
        Info.WorkingDirectory = Source
        Info.UseShellExecute = False
        Process.Start(Info).WaitForExit()
        Dim Bytes() As Byte = File.ReadAllBytes(ZipPath)
        ' Keeping the first 2000 bytes leaves a.txt whole, while the compressed b.txt is cut off
        ' before its descriptor.
        File.WriteAllBytes(ZipPath, Bytes.Take(2000).ToArray())
        Dim Reasons As New List(Of EvmeTro.bzSkippingReason)
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.SkippingFile, Sub(Sender, e) Reasons.Add(e.SkippingReason)
        Component.ZipFileName = ZipPath
        Component.OutputFileName = Path.Combine(NewFolder(), "fixed.zip")
        ' The cut entry is skipped once with bsrReadFile, the result is berrFilesSkipped, and only
        ' a.txt reaches the output.
        Assert.Equal(EvmeTro.bzError.berrFilesSkipped, Component.RepairZip())
        Assert.Equal({EvmeTro.bzSkippingReason.bsrReadFile}, Reasons.ToArray())
        Assert.Equal({"a.txt"}, EntryNames(Component.OutputFileName))
    End Sub

End Class

End Namespace

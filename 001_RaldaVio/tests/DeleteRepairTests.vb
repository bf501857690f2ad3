Imports System.IO.Compression

Namespace RaldaVio

''' <summary>The Deleting and Repair examples and the rules they rest on.</summary>
Public Class DeleteRepairTests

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
            Assert.Equal("DeletingFile: b.log... " & vbNewLine & "DeletingFile: c.txt... " & vbNewLine & "Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
        Assert.Equal({"a.txt"}, EntryNames(ZipPath))
    End Sub

    <Fact>
    Public Sub SkipFileKeepsAnEntryAndNoMatchLeavesTheZipAsItWas()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "k.zip"), "a.txt", "A", "b.txt", "B")
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.DeletingFile, Sub(Sender, e) e.SkipFile = (e.FileName = "a.txt")
        Component.ZipFileName = ZipPath
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Delete())
        Assert.Equal({"a.txt"}, EntryNames(ZipPath))

        Dim Before() As Byte = File.ReadAllBytes(ZipPath)
        Component.FilesToProcess.Add("none.*")
        Assert.Equal(EvmeTro.bzError.berrNothingToProcess, Component.Delete())
        Assert.Equal(Before, File.ReadAllBytes(ZipPath))
    End Sub

    <Fact>
    Public Sub RepairFormRebuildsATruncatedZip()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "cut.zip"), "a.txt", "alpha", "b.txt", "beta", "c.txt", "gamma")
        Dim Bytes() As Byte = File.ReadAllBytes(ZipPath)
        File.WriteAllBytes(ZipPath, Bytes.Take(Bytes.Length - 40).ToArray())
        Dim OutputPath As String = Path.Combine(NewFolder(), "fixed.zip")
        Using Form As New DllRepairForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.OutputFileNameTextBox.Text = OutputPath
            Form.RepairButton.PerformClick()
            Assert.Contains("RepairingFile: c.txt", Form.ResultsTextBox.Text)
            Assert.EndsWith("Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
        Using Archive As ZipArchive = ZipFile.OpenRead(OutputPath)
            Assert.Equal({"a.txt", "b.txt", "c.txt"}, Archive.Entries.Select(Function(Entry) Entry.FullName).ToArray())
            Assert.Equal("gamma", New StreamReader(Archive.GetEntry("c.txt").Open()).ReadToEnd())
        End Using
    End Sub

End Class

End Namespace

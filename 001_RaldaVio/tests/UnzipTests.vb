Namespace RaldaVio

''' <summary>The Unzipping and Unzipping Memory File examples and the rules of unzipping.</summary>
Public Class UnzipTests

    <Fact>
    Public Sub UnzipFormUnzipsAnEncryptedZipIntoTheDestination()
        Dim Source As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(Source, "sub"))
        File.WriteAllText(Path.Combine(Source, "sub", "secret.txt"), "top secret")
        File.WriteAllText(Path.Combine(Source, "plain.txt"), "plain text")
        ' The system zip encrypts both files with the password pass123.
        Dim ZipPath As String = SystemZip(Path.Combine(NewFolder(), "enc.zip"), Source, "-P pass123")
        Dim Destination As String = NewFolder()
        Using Form As New DllUnzipForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            Form.DestinationFolderTextBox.Text = Destination
            Form.PasswordTextBox.Text = "pass123"
            Form.UnzipButton.PerformClick()
            Assert.EndsWith("Operation completed successfully!", Form.ResultsTextBox.Text)
            ' The entry in the subfolder is logged with a forward slash, and its folder is
            ' recreated under the destination.
            Assert.Contains("UnzippingFile: sub/secret.txt", Form.ResultsTextBox.Text)

            ' A size that is no unsigned number is logged, and nothing is unzipped.
            Form.MaxSizeTextBox.Text = "-1"
            Form.UnzipButton.PerformClick()
            Assert.StartsWith("Error encountered during operation:", Form.ResultsTextBox.Text)
        End Using
        ' These files come from the first, successful click; the failed one changed nothing read
        ' here.
        Assert.Equal("top secret", File.ReadAllText(Path.Combine(Destination, "sub", "secret.txt")))
        Assert.Equal("plain text", File.ReadAllText(Path.Combine(Destination, "plain.txt")))
    End Sub

    <Fact>
    Public Sub UnzipMemFormShowsEachEntrysText()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "mem.zip"), "one.txt", "first text", "two.txt", "second text")
        Using Form As New DllUnzipMemForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            ' Only the entry named here is unzipped into memory and shown.
            Form.FilesToProcessTextBox.Text = "two.txt"
            Form.UnzipButton.PerformClick()
            ' Each entry is shown as its name with a colon, its text on the next line, and then
            ' the result.
            Assert.Equal("two.txt:" & vbNewLine & "second text" & vbNewLine & "Operation completed successfully!", Form.ResultsTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnzipMemFormWritesNothingOnDisk()
        ' "dir/" is a folder entry with no text, and only the file entry inside it is shown.
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "dirs.zip"), "dir/", "", "dir/a.txt", "in a folder")
        Dim Current As String = Environment.CurrentDirectory
        ' The current directory is switched to an empty folder so any file written relative to it
        ' would show up; Finally restores it.
        Environment.CurrentDirectory = NewFolder()
        Try
            Using Form As New DllUnzipMemForm
                Form.Show()
                Form.ZipFileNameTextBox.Text = ZipPath
                Form.UnzipButton.PerformClick()
                Assert.Equal("dir/a.txt:" & vbNewLine & "in a folder" & vbNewLine & "Operation completed successfully!", Form.ResultsTextBox.Text)
            End Using
            ' Nothing was created in the current directory, not even the folder entry.
            Assert.Empty(Directory.GetFileSystemEntries(Environment.CurrentDirectory))
        Finally
            Environment.CurrentDirectory = Current
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordIsAskedAgainUntilItFitsOrIsCancelled()
        Dim Source As String = NewFolder()
        File.WriteAllText(Path.Combine(Source, "a.txt"), "alpha")
        Dim ZipPath As String = AesZip(Path.Combine(NewFolder(), "enc.zip"), Source, "right")
        Dim Component As New EvmeTro.BrateRix
        ' Answers are given in order: a second wrong password first, then the right one.
        Dim Answers As New Queue(Of String)({"still wrong", "right"})
        AddHandler Component.IncorrectPassword, Sub(Sender, e)
                                                    ' Each IncorrectPassword event takes the next
                                                    ' answer; once the queue is empty the handler
                                                    ' cancels instead.
                                                    If Answers.Count = 0 Then e.Cancel = True Else e.Password = Answers.Dequeue()
                                                End Sub
        Component.ZipFileName = ZipPath
        Component.DestinationFolder = NewFolder()
        Component.Password = "wrong"
        ' Starting from "wrong", the entry is retried with each answer until "right" fits.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Unzip())
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(Component.DestinationFolder, "a.txt")))

        ' With no answers left the handler cancels, and the entry is skipped for its password.
        Dim Reasons As New List(Of EvmeTro.bzSkippingReason)
        AddHandler Component.SkippingFile, Sub(Sender, e) Reasons.Add(e.SkippingReason)
        Component.DestinationFolder = NewFolder()
        ' The queue is now empty, so the first IncorrectPassword is cancelled and the entry is
        ' skipped.
        Assert.Equal(EvmeTro.bzError.berrFilesSkipped, Component.Unzip())
        Assert.Equal({EvmeTro.bzSkippingReason.bsrIncorrectPassword}, Reasons.ToArray())
        Assert.False(File.Exists(Path.Combine(Component.DestinationFolder, "a.txt")))
    End Sub

    <Fact>
    Public Sub PasswordDialogTakesTheTypedPasswordOnOkOnly()
        Dim Source As String = NewFolder()
        File.WriteAllText(Path.Combine(Source, "a.txt"), "alpha")
        Dim ZipPath As String = AesZip(Path.Combine(NewFolder(), "enc.zip"), Source, "right")
        Using Form As New DllUnzipForm
            Form.Show()
            Form.ZipFileNameTextBox.Text = ZipPath
            ' The dialog is left first by its close box and then by OK.
            For Each Ok As Boolean In {False, True}
                Form.DestinationFolderTextBox.Text = NewFolder()
                Form.PasswordTextBox.Text = "wrong"
                ' The right password is typed, then the dialog is left by its close box or by OK.
                Dim Shown As List(Of Form) = CloseWhenShown("Incorrect Password", Sub(Dialog)
                                                                                      CType(Dialog, PasswordForm).PasswordTextBox.Text = "right"
                                                                                      If Ok Then CType(Dialog, PasswordForm).OKPasswordButton.PerformClick()
                                                                                  End Sub)
                Form.UnzipButton.PerformClick()
                Assert.Single(Shown)
                ' The log records whether the user re-entered the password.
                Assert.Contains(If(Ok, "User re-entered password...", "User did not re-enter password..."), Form.ResultsTextBox.Text)
                ' The file is unzipped only in the round where OK was pressed.
                Assert.Equal(Ok, File.Exists(Path.Combine(Form.DestinationFolderTextBox.Text, "a.txt")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExistingFileIsKeptAndSkippedUnlessReplacingFileSaysYes()
        Dim ZipPath As String = WriteZip(Path.Combine(NewFolder(), "r.zip"), "r.txt", "from zip")
        Dim Destination As String = NewFolder()
        ' A file with the entry's name already exists at the destination.
        File.WriteAllText(Path.Combine(Destination, "r.txt"), "on disk")
        Dim Replace As Boolean = False
        Dim Reasons As New List(Of EvmeTro.bzSkippingReason)
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.ReplacingFile, Sub(Sender, e) e.ReplaceFile = Replace
        AddHandler Component.SkippingFile, Sub(Sender, e) Reasons.Add(e.SkippingReason)
        Component.ZipFileName = ZipPath
        Component.DestinationFolder = Destination
        ' Refusing to replace skips the entry with bsrUserReplace and keeps the file on disk.
        Assert.Equal(EvmeTro.bzError.berrFilesSkipped, Component.Unzip())
        Assert.Equal({EvmeTro.bzSkippingReason.bsrUserReplace}, Reasons.ToArray())
        Assert.Equal("on disk", File.ReadAllText(Path.Combine(Destination, "r.txt")))
        Replace = True
        ' Once replacing is allowed, the entry overwrites the file.
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Unzip())
        Assert.Equal("from zip", File.ReadAllText(Path.Combine(Destination, "r.txt")))
    End Sub

    <Fact>
    Public Sub CorruptEntryIsSkippedForItsCrc()
        Dim Source As String = NewFolder()
        File.WriteAllText(Path.Combine(Source, "bad.txt"), "AAAAAAAAAA")
        ' -0 stores the file uncompressed, so its text appears as plain bytes in the zip.
        Dim ZipPath As String = SystemZip(Path.Combine(NewFolder(), "bad.zip"), Source, "-0")
        Dim Bytes() As Byte = File.ReadAllBytes(ZipPath)
        ' Code page 28591 maps each byte to one character, so the text index equals the byte
        ' offset.
        Dim At As Integer = System.Text.Encoding.GetEncoding(28591).GetString(Bytes).IndexOf("AAAAAAAAAA")
        ' One changed byte of data makes the entry's CRC check fail.
        Bytes(At) = CByte(AscW("B"c))
        File.WriteAllBytes(ZipPath, Bytes)
        Dim Reasons As New List(Of EvmeTro.bzSkippingReason)
        Dim Component As New EvmeTro.BrateRix
        AddHandler Component.SkippingFile, Sub(Sender, e) Reasons.Add(e.SkippingReason)
        Component.ZipFileName = ZipPath
        Component.DestinationFolder = NewFolder()
        Assert.Equal(EvmeTro.bzError.berrFilesSkipped, Component.Unzip())
        Assert.Equal({EvmeTro.bzSkippingReason.bsrIncorrectCrc}, Reasons.ToArray())
        ' The entry that failed its CRC is not left in the destination.
        Assert.False(File.Exists(Path.Combine(Component.DestinationFolder, "bad.txt")))
    End Sub

End Class

End Namespace

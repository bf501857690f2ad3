Imports System.Diagnostics
Imports System.IO.Compression

''' <summary>Writes the zips the tests work on, with the framework's own ZipArchive.</summary>
Friend Module TestZips

    Friend ReadOnly EntryTime As New Date(2021, 3, 4, 5, 6, 8)

    ''' <summary>A new empty folder under the system's temporary folder.</summary>
    Friend Function NewFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "braterix-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>A zip of name/text pairs, each entry deflated and dated EntryTime.</summary>
    Friend Function WriteZip(ByVal ZipPath As String, ParamArray NamesAndTexts() As String) As String
        Using Archive As New ZipArchive(File.Create(ZipPath), ZipArchiveMode.Create)
            For i As Integer = 0 To NamesAndTexts.Length - 1 Step 2
                Dim Entry As ZipArchiveEntry = Archive.CreateEntry(NamesAndTexts(i))
                Entry.LastWriteTime = New DateTimeOffset(EntryTime)
                Using Writer As New StreamWriter(Entry.Open())
                    Writer.Write(NamesAndTexts(i + 1))
                End Using
            Next
        End Using
        Return ZipPath
    End Function

    ''' <summary>A zip of the files in Folder made by the system's zip with its Options.</summary>
    Friend Function SystemZip(ByVal ZipPath As String, ByVal Folder As String, ByVal Options As String) As String
        Dim Info As New ProcessStartInfo("zip", "-q -r " & Options & " """ & ZipPath & """ .")
        Info.WorkingDirectory = Folder
        Info.UseShellExecute = False
        Process.Start(Info).WaitForExit()
        Return ZipPath
    End Function

    ''' <summary>
    ''' A zip of the files in Folder that the component encrypts with WinZip AES and Password. A
    ''' wrong password passes AES's two-byte check once in 65536 tries; the system zip's one-byte
    ''' check lets one in 256 through, and the entry then fails for its CRC instead.
    ''' </summary>
    Friend Function AesZip(ByVal ZipPath As String, ByVal Folder As String, ByVal Password As String) As String
        Dim Component As New EvmeTro.BrateRix
        Component.ZipFileName = ZipPath
        Component.SourceFolder = Folder
        Component.EncryptionMethod = EvmeTro.bzEncryptionMethod.bemWinZipAES
        Component.Password = Password
        Assert.Equal(EvmeTro.bzError.berrSuccess, Component.Zip())
        Return ZipPath
    End Function

    ''' <summary>
    ''' Once a window titled Title shows, runs Answer on it and, if it is still open, closes it as
    ''' its close box does. The list returned then holds that window.
    ''' </summary>
    Friend Function CloseWhenShown(ByVal Title As String, Optional ByVal Answer As Action(Of Form) = Nothing) As List(Of Form)
        Dim Shown As New List(Of Form)
        Dim Poll As New Timer With {.Interval = 50}
        AddHandler Poll.Tick, Sub()
                                  Dim Open As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Window) Window.Visible AndAlso Window.Text = Title)
                                  If Open Is Nothing Then Return
                                  Poll.Dispose()
                                  Shown.Add(Open)
                                  If Answer IsNot Nothing Then Answer(Open)
                                  If Open.Visible Then Open.Close()
                              End Sub
        Poll.Start()
        Return Shown
    End Function

End Module

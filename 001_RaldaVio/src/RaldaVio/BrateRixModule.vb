' Converts the archive library's attribute, compression and encryption enums to and from the text
' used to show or enter them, and splits or joins 64-bit values as two signed 32-bit halves.
' Attribute flags map to the letters R, H, S, D and A and back. Compression and encryption methods
' map to display names, and encryption can also be parsed back from those names. Both
' half-splitting routines go through the same overlapping-field union, so they are exact inverses.
' GetFileName takes the last segment of a path that uses either separator.
Namespace RaldaVio
Module BrateRixModule

  Public Function StringToAttributes(ByRef Attributes As String) As EvmeTro.bzFileAttributes
    ' Dest starts with no flags. Each letter found anywhere in the text, in either case, adds its
    ' flag, and other characters are ignored, so "rA" gives ReadOnly Or Archive and "xyz" gives no
    ' flags.
    Dim Dest As EvmeTro.bzFileAttributes
'   ' Format for Attributes string:
'   '   R = Read only
'   '   H = Hidden
'   '   S = System
'   '   D = Folder
'   '   A = Archive
    If InStr(LCase(Attributes), "r") <> 0 Then Dest = Dest Or EvmeTro.bzFileAttributes.bfaReadOnly
    If InStr(LCase(Attributes), "h") <> 0 Then Dest = Dest Or EvmeTro.bzFileAttributes.bfaHidden
    If InStr(LCase(Attributes), "s") <> 0 Then Dest = Dest Or EvmeTro.bzFileAttributes.bfaSystem
    If InStr(LCase(Attributes), "d") <> 0 Then Dest = Dest Or EvmeTro.bzFileAttributes.bfaFolder
    If InStr(LCase(Attributes), "a") <> 0 Then Dest = Dest Or EvmeTro.bzFileAttributes.bfaArchive
    Return Dest
  End Function 'StringToAttributes

  Public Function AttributesToString(ByVal Attributes As EvmeTro.bzFileAttributes) As String
    AttributesToString = ""
    ' Letters always come out in R, H, S, D, A order, whatever order the flags were set in, and a
    ' value with none of these flags gives an empty string.
    If (Attributes And EvmeTro.bzFileAttributes.bfaReadOnly) = EvmeTro.bzFileAttributes.bfaReadOnly Then AttributesToString &= "R"
    If (Attributes And EvmeTro.bzFileAttributes.bfaHidden) = EvmeTro.bzFileAttributes.bfaHidden Then AttributesToString &= "H"
    If (Attributes And EvmeTro.bzFileAttributes.bfaSystem) = EvmeTro.bzFileAttributes.bfaSystem Then AttributesToString &= "S"
    If (Attributes And EvmeTro.bzFileAttributes.bfaFolder) = EvmeTro.bzFileAttributes.bfaFolder Then AttributesToString &= "D"
    If (Attributes And EvmeTro.bzFileAttributes.bfaArchive) = EvmeTro.bzFileAttributes.bfaArchive Then AttributesToString &= "A"
  End Function 'AttributesToString

  Public Function CompressionMethodToString(ByVal CompressionMethod As EvmeTro.bzCompressionMethod) As String
    If (CompressionMethod = EvmeTro.bzCompressionMethod.bcmStore) Then
      Return "Store"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmDeflate) Then
      Return "Deflate"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmDeflate64) Then
      Return "Deflate64"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmBZip2) Then
      Return "BZip2"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmLZMA) Then
      Return "LZMA"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmJPEG) Then
      Return "JPEG"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmWavPack) Then
      Return "WavPack"
    ElseIf (CompressionMethod = EvmeTro.bzCompressionMethod.bcmPPMd) Then
      Return "PPMd"
    Else
      ' Values with no name keep their number, so 99 gives "Unknown (99)".
      Return "Unknown (" & Convert.ToInt32(CompressionMethod) & ")"
    End If
  End Function 'CompressionMethodToString

  Public Function EncryptionMethodToString(ByVal EncryptionMethod As EvmeTro.bzEncryptionMethod) As String
    If (EncryptionMethod = EvmeTro.bzEncryptionMethod.bemNone) Then
      Return "None"
    ElseIf (EncryptionMethod = EvmeTro.bzEncryptionMethod.bemStandard) Then
      Return "Standard"
    ElseIf (EncryptionMethod = EvmeTro.bzEncryptionMethod.bemWinZipAES) Then
      Return "AES"
    Else
      Return "Unknown"
    End If
  End Function 'EncryptionMethodToString

  Public Function StringToEncryptionMethod(ByRef EncryptionMethod As String) As EvmeTro.bzEncryptionMethod
    ' Matching is exact and case-sensitive, so only the three names EncryptionMethodToString
    ' produces map back. Any other text, including "none", returns the enum's zero value.
    If EncryptionMethod = "None" Then
      Return EvmeTro.bzEncryptionMethod.bemNone
    ElseIf EncryptionMethod = "Standard" Then
      Return EvmeTro.bzEncryptionMethod.bemStandard
    ElseIf EncryptionMethod = "AES" Then
      Return EvmeTro.bzEncryptionMethod.bemWinZipAES
    End If
  End Function 'StringToEncryptionMethod

  Public Function HiIntegerLoIntegerToULong(ByVal ValueHigh As Integer, ByVal ValueLow As Integer) As ULong
    ' Both halves are written into the union and read back as one ULong, so the bits are
    ' reinterpreted rather than converted. For example, high 0 and low -1 give 4294967295.
    Dim HiIntLoIntULongUnionValue As New HiIntLoIntULongUnion
    With HiIntLoIntULongUnionValue
      .signedLoInteger = ValueLow
      .signedHiInteger = ValueHigh
      HiIntegerLoIntegerToULong = .unsignedLong
    End With
  End Function 'HiIntegerLoIntegerToULong

  Public Sub ULongToHiIntegerLoInteger(ByVal Value As ULong, ByRef ValueHigh As Integer, ByRef ValueLow As Integer)
    ' This is the reverse reading of the same union, so 4294967295 gives high 0 and low -1.
    Dim HiIntLoIntULongUnionValue As New HiIntLoIntULongUnion
    With HiIntLoIntULongUnionValue
      .unsignedLong = Value
      ValueLow = .signedLoInteger
      ValueHigh = .signedHiInteger
    End With
  End Sub 'ULongToHiIntegerLoInteger

  Public Function GetFileName(ByVal fullFileName As String) As String
    ' Get separator (Windows or Unix)
    Dim sep As String
    ' A single forward slash makes "/" the only separator. So "a/b\c" gives "b\c", a name with no
    ' separator comes back whole, and a trailing separator gives an empty string.
    If InStr(fullFileName, "/") <> 0 Then
      sep = "/"
    Else
      sep = "\"
    End If
    ' Strip everything but file name
    Dim splitted() As String
    splitted = Split(fullFileName, sep)
    GetFileName = splitted(UBound(splitted))
  End Function

  ''' <summary>
  ''' Both integers overlap the ULong. The low one shares offset 0 and the high one sits at offset
  ''' 4, so on a little-endian platform they are the low and high 32 bits.
  ''' </summary>
  <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit)> _
  Public Structure HiIntLoIntULongUnion
    <System.Runtime.InteropServices.FieldOffset(0)> _
    Public unsignedLong As ULong
    <System.Runtime.InteropServices.FieldOffset(0)> _
    Public signedLoInteger As Integer
    <System.Runtime.InteropServices.FieldOffset(4)> _
    Public signedHiInteger As Integer
  End Structure

End Module
End Namespace

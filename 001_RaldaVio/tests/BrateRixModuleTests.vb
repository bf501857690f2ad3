Namespace RaldaVio

''' <summary>The rules of BrateRixModule that the examples rest on.</summary>
Public Class BrateRixModuleTests

    <Fact>
    Public Sub AttributeLettersAreReadInAnyCaseAndWrittenInFixedOrder()
        ' The letters come in mixed case and in an order different from the one written back.
        Dim Flags As EvmeTro.bzFileAttributes = BrateRixModule.StringToAttributes("ahR")
        Assert.Equal(EvmeTro.bzFileAttributes.bfaReadOnly Or EvmeTro.bzFileAttributes.bfaHidden Or EvmeTro.bzFileAttributes.bfaArchive, Flags)
        Assert.Equal("RHA", BrateRixModule.AttributesToString(Flags))
        Assert.Equal(EvmeTro.bzFileAttributes.bfaNone, BrateRixModule.StringToAttributes(""))
        ' The unknown letter x is dropped, and the remaining flags are written as S before D
        ' whatever order they were read in.
        Assert.Equal("SD", BrateRixModule.AttributesToString(BrateRixModule.StringToAttributes("xDs")))
    End Sub

    <Fact>
    Public Sub SizesSplitIntoHighAndLowHalvesAndJoinBack()
        Dim High, Low As Integer
        ' 4294967297 is 2^32 + 1, so each 32-bit half holds 1.
        BrateRixModule.ULongToHiIntegerLoInteger(4294967297L, High, Low)
        Assert.Equal(1, High)
        Assert.Equal(1, Low)
        BrateRixModule.ULongToHiIntegerLoInteger(3000000000L, High, Low)
        Assert.Equal(0, High)
        ' 3000000000 has its bit 31 set, so the low half read as a signed Integer is 3000000000 −
        ' 4294967296 = −1294967296; joining the halves undoes this.
        Assert.Equal(-1294967296, Low)
        Assert.Equal(3000000000UL, BrateRixModule.HiIntegerLoIntegerToULong(High, Low))
        ' A high half of −1 fills the top 32 bits with ones.
        Assert.Equal(&HFFFFFFFF00000000UL, BrateRixModule.HiIntegerLoIntegerToULong(-1, 0))
    End Sub

    <Fact>
    Public Sub GetFileNameTakesTheLastPartAfterEitherSeparator()
        Assert.Equal("c.txt", BrateRixModule.GetFileName("a\b/c.txt"))
        Assert.Equal("b.txt", BrateRixModule.GetFileName("C:\a\b.txt"))
        ' A trailing separator leaves an empty file name.
        Assert.Equal("", BrateRixModule.GetFileName("dir/"))
        Assert.Equal("plain.txt", BrateRixModule.GetFileName("plain.txt"))
    End Sub

End Class

End Namespace

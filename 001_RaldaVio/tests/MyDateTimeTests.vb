Namespace RaldaVio

''' <summary>The managed conversions of MyDateTime.</summary>
Public Class MyDateTimeTests

    <Fact>
    Public Sub SystemTimeKeepsTheMilliseconds()
        Dim Moment As New Date(2021, 3, 4, 5, 6, 7, 123)
        ' The round trip through a system time keeps the 123 milliseconds.
        Assert.Equal(Moment, EvmeTro.MyDateTime.FromSystemTime(EvmeTro.MyDateTime.ToSystemTime(Moment)))
    End Sub

End Class

End Namespace

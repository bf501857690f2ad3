Namespace EvmeTro
Public Class MyDateTime
#Region "Win32 date functions and structures"

    ' win32 structures
    ' http://msdn.microsoft.com/en-us/library/ms724950.aspx
    Structure SYSTEMTIME
        ''' <summary>
        ''' Field order and Short width must match the Win32 SYSTEMTIME layout, because the
        ''' structure is passed to kernel32 and read from raw memory in FromSystemTimePtr. DayOfWeek
        ''' lies between Month and Day and is never read here.
        ''' </summary>
        Public Year, Month, DayOfWeek, Day, Hour, Minute, Second, Milliseconds As Short
    End Structure

    ' win32 functions
    ' http://msdn.microsoft.com/en-us/library/ms724280.aspx
    Friend Declare Auto Function FileTimeToSystemTime Lib "kernel32.dll" (<System.Runtime.InteropServices.In()> ByRef lpFileTime As System.Runtime.InteropServices.ComTypes.FILETIME, <System.Runtime.InteropServices.Out()> ByRef lpSystemTime As SYSTEMTIME) As Boolean

    ' http://msdn.microsoft.com/en-us/library/ms724949.aspx
    Friend Declare Auto Function SystemTimeToFileTime Lib "kernel32.dll" (<System.Runtime.InteropServices.In()> ByRef lpSystemTime As SYSTEMTIME, <System.Runtime.InteropServices.Out()> ByRef lpFileTime As System.Runtime.InteropServices.ComTypes.FILETIME) As Boolean

#End Region


#Region "Conversions"

    ''' <summary>Convenience function: convert an unmanaged pointer to a SYSTEMTIME structure to a .Net DateTime</summary>
    ''' <param name="ptr">a pointer to unmanaged memory containing a SYSTEMTIME structure</param>
    ''' <returns>DateTime</returns>
    Public Shared Function FromSystemTimePtr(ByVal ptr As IntPtr) As Date
        ' PtrToStructure copies the bytes at ptr into a managed SYSTEMTIME, so ptr must point to a
        ' complete structure.
        Return FromSystemTime(CType(System.Runtime.InteropServices.Marshal.PtrToStructure(ptr, GetType(SYSTEMTIME)), SYSTEMTIME))
    End Function

    ''' <summary>Convert a Win32 SYSTEMTIME to a .Net DateTime.</summary>
    ''' <param name="time">Win32 SYSTEMTIME structure</param>
    ''' <returns>.Net DateTime object</returns>
    Public Shared Function FromSystemTime(ByVal time As SYSTEMTIME) As Date
        ' The Date constructor throws ArgumentOutOfRangeException for any field out of range, such
        ' as a zeroed SYSTEMTIME with Month 0. The result has Kind Unspecified.
        Return New Date(time.Year, time.Month, time.Day, time.Hour, time.Minute, time.Second, time.Milliseconds)
    End Function

    ''' <summary>Convert a DateTime to a Win32 SYSTEMTIME.</summary>
    ''' <param name="inputDate">DateTime to convert</param>
    ''' <returns>Win32 SYSTEMTIME structure.</returns>
    Public Shared Function ToSystemTime(ByVal inputDate As Date) As SYSTEMTIME
        Dim returnValue As New SYSTEMTIME
        With returnValue
            .Year = inputDate.Year
            .Month = inputDate.Month
            .Day = inputDate.Day
            .Hour = inputDate.Hour
            .Minute = inputDate.Minute
            .Second = inputDate.Second
            .Milliseconds = inputDate.Millisecond
        End With
        Return returnValue
    End Function

    ''' <summary>Convert a Win32 FILETIME (as UInt64) to .Net DateTime.</summary>
    ''' <param name="fileTime">Win32 FILETIME as a 64-bit unsigned value.</param>
    ''' <returns>.Net DateTime.</returns>
    Public Shared Function FromFileTime(ByVal fileTime As UInt64) As Date
        ' use the win32 api
        Dim unionValue As New ULARGE_INTEGER
        ' Writing QuadPart fills both halves through the overlap, e.g. &H0000000100000002 gives
        ' LowPart 2 and HighPart 1.
        unionValue.QuadPart = fileTime
        Dim win32filetime As New System.Runtime.InteropServices.ComTypes.FILETIME()
        ' FILETIME keeps its halves as signed Int32, so the bits are reinterpreted instead of
        ' converted. A plain CInt would overflow from &H80000000 upwards.
        win32filetime.dwLowDateTime = CastUInt32ToInt32(unionValue.LowPart)
        win32filetime.dwHighDateTime = unionValue.HighPart
        Dim w32SystemTime As SYSTEMTIME
        FileTimeToSystemTime(win32filetime, w32SystemTime)
        Return MyDateTime.FromSystemTime(w32SystemTime)
    End Function


    ''' <summary>Convert a .Net DateTime to a Win32 FILETIME (as UInt64)</summary>
    ''' <param name="inputDate">.Net DateTime</param>
    ''' <returns>Win32 FILETIME as unsigned 64-bit</returns>
    Public Shared Function ToFileTime(ByVal inputDate As Date) As UInt64
        Dim win32filetime As System.Runtime.InteropServices.ComTypes.FILETIME
        Dim win32SystemTime As SYSTEMTIME = ToSystemTime(inputDate)
        ' The Kind of inputDate is never consulted. The fields are copied as they stand and no
        ' time zone shift is applied. A date the conversion refuses, such as one before 1601,
        ' throws instead of giving a zero file time.
        If Not SystemTimeToFileTime(win32SystemTime, win32filetime) Then Throw New ArgumentOutOfRangeException("inputDate")
        Dim unionValue As New ULARGE_INTEGER
        ' The two halves do not overlap, so their assignment order does not matter. QuadPart then
        ' reads both at once.
        unionValue.HighPart = win32filetime.dwHighDateTime
        unionValue.LowPart = CastInt32ToUInt32(win32filetime.dwLowDateTime)
        Return unionValue.QuadPart
    End Function


    ' this is used as a union used for converting FILETIME to a DateTime
    ' http://msdn.microsoft.com/library/default.asp?url=/library/en-us/winui/winui/windowsuserinterface/windowing/timers/timerreference/timerstructures/filetime.asp
    <Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Explicit, Size:=8)> _
    Public Structure ULARGE_INTEGER
        ''' <summary>
        ''' All three fields overlap: LowPart shares the first four bytes of QuadPart and HighPart
        ''' the last four. This gives the low word first only on little-endian machines.
        ''' </summary>
        <System.Runtime.InteropServices.FieldOffset(0)> _
        Dim QuadPart As UInt64
        <System.Runtime.InteropServices.FieldOffset(0)> _
        Dim LowPart As UInt32
        <System.Runtime.InteropServices.FieldOffset(4)> _
        Dim HighPart As Int32
    End Structure


    #Region "bit manipulation"

    ''' <summary>Reinterpret the bits of a UInt32 as a signed 32-bit int</summary>
    ''' <param name="ui">unsigned value</param>
    ''' <returns>signed 32-bit value</returns>
    Private Shared Function CastUInt32ToInt32(ByVal ui As UInt32) As Int32
        ' The byte round trip keeps all 32 bits, e.g. &HFFFFFFFFUI becomes -1. Both calls use the
        ' machine's byte order, so it cancels out.
        Dim bytes() As Byte = BitConverter.GetBytes(ui)
        Dim sI As Int32 = BitConverter.ToInt32(bytes, 0)
        Return sI
    End Function

    ''' <summary>Reinterpret the bits of a signed 32-bit int as a UInt32</summary>
    ''' <param name="i">signed int</param>
    ''' <returns>unsigned uint</returns>
    Private Shared Function CastInt32ToUInt32(ByVal i As Int32) As UInt32
        Dim bytes() As Byte = BitConverter.GetBytes(i)
        Dim sUI As UInt32 = BitConverter.ToUInt32(bytes, 0)
        Return sUI
    End Function

    #End Region

#End Region

End Class

End Namespace

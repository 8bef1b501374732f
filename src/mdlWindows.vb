Imports System.Runtime.InteropServices

''' <summary>
''' Windows API declarations, as Windows has them, for the calls in mdlDelphi, mdlTransMsg and
''' FrmDontShow.
''' </summary>
Module mdlWindows

    ''' <summary>
    ''' Two 32-bit halves of one 64-bit file time, low half first, which is the order the kernel32
    ''' calls below read and write.
    ''' </summary>
    Public Structure FILETIME
        Public dwLowDateTime As Integer
        Public dwHighDateTime As Integer
    End Structure

    ''' <summary>
    ''' The sequential, Ansi layout matches FindFirstFileA, the ANSI entry point declared below. The
    ''' two ByValTStr fields are fixed inline buffers of 260 and 14 characters, so the structure
    ''' size stays constant.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure WIN32_FIND_DATA
        Public dwFileAttributes As Integer
        Public ftCreationTime As FILETIME
        Public ftLastAccessTime As FILETIME
        Public ftLastWriteTime As FILETIME
        Public nFileSizeHigh As Integer
        Public nFileSizeLow As Integer
        Public dwReserved0 As Integer
        Public dwReserved1 As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public cFileName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=14)> Public cAlternate As String
    End Structure

    ''' <summary>
    ''' The four Integers must stay in left, top, right, bottom order, because FillRect reads the
    ''' rectangle by position and not by field name.
    ''' </summary>
    Public Structure RECT
        Public Left_Renamed As Integer
        Public Top As Integer
        Public Right_Renamed As Integer
        Public Bottom As Integer
    End Structure

    ''' <summary>
    ''' A Declare without Ansi or Unicode marshals Strings as ANSI. A handle that FindFirstFile
    ''' returns is released with FindClose.
    ''' </summary>
    Public Declare Function FindFirstFile Lib "kernel32" Alias "FindFirstFileA" (ByVal lpFileName As String, ByRef lpFindFileData As WIN32_FIND_DATA) As Integer
    Public Declare Function FindClose Lib "kernel32" (ByVal hFindFile As Integer) As Integer
    Public Declare Function FileTimeToLocalFileTime Lib "kernel32" (ByRef lpFileTime As FILETIME, ByRef lpLocalFileTime As FILETIME) As Integer
    Public Declare Function FileTimeToDosDateTime Lib "kernel32" (ByRef lpFileTime As FILETIME, ByRef lpFatDate As Short, ByRef lpFatTime As Short) As Integer
    ''' <summary>
    ''' The byte is tested against the system ANSI code page, which tells whether it starts a
    ''' two-byte character.
    ''' </summary>
    Public Declare Function IsDBCSLeadByte Lib "kernel32" (ByVal TestChar As Byte) As Integer
    Public Declare Function GetStockObject Lib "gdi32" (ByVal nIndex As Integer) As Integer
    Public Declare Function FillRect Lib "user32" (ByVal hdc As Integer, ByRef lpRect As RECT, ByVal hBrush As Integer) As Integer

End Module

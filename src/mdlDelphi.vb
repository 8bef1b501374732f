''' <summary>
''' Provides Delphi-style helpers for file names, file existence and digit tests. ExtractFileName
''' uses LastDelimiter to find the last backslash or colon and keeps what follows it. FileExists
''' rests on FileAge, which looks the path up with the Win32 find API and packs the local last-write
''' time as a DOS date (high word) and time (low word). FileAge gives -1 for a missing path, a
''' directory or a failed conversion.
''' </summary>
Module mdlDelphi

#Region " Delphi 関数１０段活用 "

    Public Function ExtractFileName(ByVal FileName As String) As String
        Dim J As Short
        J = LastDelimiter("\:", FileName)
        ' With "C:\dir\a.txt" (length 12) the last "\" is at 7, so Right takes 5 characters,
        ' "a.txt"; with no delimiter J is 0 and the whole name is returned.
        Return Right(FileName, Len(FileName) - J)
    End Function

    Public Function LastDelimiter(ByVal Delimiters As String, ByVal S As String) As Short
        LastDelimiter = CShort(Len(S))
        Do While LastDelimiter > 0
            If Mid(S, LastDelimiter, 1) <> vbNullChar And InStr(1, Delimiters, (Mid(S, LastDelimiter, 1))) Then
                Exit Do
            End If
            LastDelimiter = CShort(LastDelimiter - 1)
        Loop
    End Function

    Public Function FileExists(ByRef istrFileName As String) As Boolean
        Return Not (FileAge(istrFileName) = -1)
    End Function

    Public Function FileAge(ByRef istrFileName As String) As Integer
        Dim hFind As Integer
        Dim ffd As WIN32_FIND_DATA
        Dim tFileTime As FILETIME
        Dim iFileDate As Integer, iFileTime As Integer

        hFind = FindFirstFile(istrFileName, ffd)
        If hFind = -1 Then
            Return -1
        End If

        FindClose(hFind)

        If (ffd.dwFileAttributes And 16) Then
            Return -1
        End If

        FileTimeToLocalFileTime(ffd.ftLastWriteTime, tFileTime)

        If FileTimeToDosDateTime(tFileTime, iFileDate, iFileTime) = 0 Then
            Return -1
        End If
        ' The DOS date goes in the high word and the time in the low word; the time comes back as a
        ' Short, so its sign bits are masked off.
        FileAge = (iFileDate << 16) Or (iFileTime And &HFFFF)
    End Function

    Public Function IsDigit(ByRef icChar As String) As Boolean

        If icChar = "0" Or icChar = "1" Or icChar = "2" Or icChar = "3" Or icChar = "4" Or icChar = "5" Or icChar = "6" Or icChar = "7" Or icChar = "8" Or icChar = "9" Then
            IsDigit = True
        Else
            IsDigit = False
        End If

    End Function

#End Region

End Module

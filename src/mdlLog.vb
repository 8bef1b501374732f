''' <summary>
''' Keeps a system log file in the program folder and a copy of its lines in memory. WriteSysLogMsg
''' appends one timestamped line, then calls ClearSysLogFile, which reads the whole file keeping at
''' most the last LOG_LIST_NUM lines, deletes it, writes those lines back and refills G_strLogMsg,
''' with G_intLogMsgCnt as the count. ErrMsg, ErrWrt and ErrWrt2 build a message from the error
''' number, description and time, ErrMsg and ErrWrt adding a routine name and line number, and pass
''' it to WriteSysLogMsg; ErrMsg also shows it. File errors end in a message box instead of
''' propagating.
''' </summary>
Module mdlLog

    ' =========================================================================
    '　定数/変数定義
    ' =========================================================================
    ' システムログファイル名
    Private Const SYSTEM_LOG_FILE As String = "SYSTEM.LOG"
    ''' <summary>
    ''' Cap on retained lines; older lines beyond it are dropped on every write.
    ''' </summary>
    Private Const LOG_LIST_NUM As Integer = 60000     'ログの最大数
    ''' <summary>
    ''' 1-based copy of the file's lines, resized by ClearSysLogFile; slot 0 is unused.
    ''' </summary>
    Public G_strLogMsg() As String                      'システムログ（メモリー）
    Public G_intLogMsgCnt As Integer                    'システムログカウンタ

    Public Sub ClearSysLogFile()

        ' =========================================================================
        '　機能      　: システムログファイルの内容をクリア
        '　返り値    　:
        '　引数      　:
        '　機能説明  　:
        '　備考      　:
        ' =========================================================================
        On Error GoTo Err_Renamed
        ' Indexes 1 to LOG_LIST_NUM are used and slot 0 stays empty.
        Dim E_strLogMsg(LOG_LIST_NUM) As String

        Dim intFileNo As Short
        Dim strLogFileName As String

        Dim lngLogMsgCnt As Long
        Dim strFName As String
        Dim lngLogCnt As Long

        lngLogCnt = 0
        strLogFileName = My.Application.Info.DirectoryPath & "\" & SYSTEM_LOG_FILE

        strFName = Dir(strLogFileName)
        ' Dir returns an empty string for a missing file, so a first write skips reading and the
        ' Append open below creates the file.
        If strFName <> "" And strFName <> "." And strFName <> ".." Then

            intFileNo = CShort(FreeFile())

            FileOpen(intFileNo, strLogFileName, OpenMode.Input, OpenAccess.Default, OpenShare.LockRead)

            Do Until EOF(intFileNo)

                lngLogCnt = lngLogCnt + 1

                'LOG_LIST_NUMを越えた場合、最初から１つずらして終端にする
                If lngLogCnt > LOG_LIST_NUM Then
                    For lngLogMsgCnt = 2 To LOG_LIST_NUM
                        E_strLogMsg(lngLogMsgCnt - 1) = E_strLogMsg(lngLogMsgCnt)
                    Next
                    lngLogCnt = LOG_LIST_NUM
                End If

                E_strLogMsg(lngLogCnt) = LineInput(intFileNo)

            Loop

            '入力ファイルクローズ
            FileClose(intFileNo)

            '入力ファイル削除
            Kill(strLogFileName)
        End If

        ' The file was deleted above, so this Append open starts an empty file that receives only
        ' the kept lines.
        intFileNo = CShort(FreeFile())

        '追加モードでオープン
        FileOpen(intFileNo, strLogFileName, OpenMode.Append, OpenAccess.Default, OpenShare.LockWrite)

        ' With no lines read this loop does not run, and G_strLogMsg and G_intLogMsgCnt keep their
        ' previous contents.
        For lngLogMsgCnt = 1 To lngLogCnt

            G_intLogMsgCnt = CInt(lngLogMsgCnt)

            ReDim Preserve G_strLogMsg(G_intLogMsgCnt)
            G_strLogMsg(G_intLogMsgCnt) = E_strLogMsg(lngLogMsgCnt)
            PrintLine(intFileNo, E_strLogMsg(lngLogMsgCnt))

        Next

        'ファイルクローズ
        FileClose(intFileNo)

Exit_Renamed:
        Exit Sub

Err_Renamed:

        MsgBox(CStr(Err.Number) + ":" + Err.Description + " (WriteSysLogMsg)", MsgBoxStyle.OkOnly, "ｴﾗｰ")
        Resume Exit_Renamed
    End Sub

    Public Sub ErrMsg(ByVal ErrNumber As Integer, ByRef ErrDescription As String, ByRef sName As String, ByRef LineNumber As Integer)

        Dim msg As String

        ' Produces, e.g., "5:Not found(yyyy/MM/dd HH:mm)SubName(120)"; WriteSysLogMsg then adds
        ' its own timestamp in front.
        msg = CStr(ErrNumber) & ":" & ErrDescription & "(" & Format(Today, "yyyy/MM/dd") & " " & Format(TimeOfDay, "HH:mm") & ")" & sName & "(" & LineNumber & ")"

        WriteSysLogMsg(msg)

        MsgBox(msg, MsgBoxStyle.Exclamation, APPLICATION_TITLE)

    End Sub
    Public Function GetSysLogFileName()
        GetSysLogFileName = My.Application.Info.DirectoryPath & "\" & SYSTEM_LOG_FILE
    End Function

    Public Sub ErrWrt(ByVal ErrNumber As Integer, ByRef ErrDescription As String, ByRef sName As String, ByRef LineNumber As Integer)

        Dim msg As String

        msg = CStr(ErrNumber) & ":" & ErrDescription & "(" & Format(Today, "yyyy/MM/dd") & " " & Format(TimeOfDay, "HH:mm") & ")" & sName & "(" & LineNumber & ")"

        WriteSysLogMsg(msg)

    End Sub

    Public Sub ErrWrt2(ByVal ErrNumber As Integer, ByRef ErrDescription As String)

        Dim msg As String

        msg = CStr(ErrNumber) & ":" & ErrDescription & "(" & Format(Today, "yyyy/MM/dd") & " " & Format(TimeOfDay, "HH:mm") & ")"

        WriteSysLogMsg(msg)

    End Sub

    Public Sub WriteSysLogMsg(ByRef iStr As String)

        ' =========================================================================
        '　機能      　: システムログメッセージの書き込み
        '　返り値    　: 無し
        '　引数      　:
        '　機能説明  　:   iStr     - I   - ログメッセージ
        '　備考      　:
        ' =========================================================================
        On Error GoTo Err_Renamed
        Dim intFileNo As Short
        Dim strLogFileName As String
        Dim strMsg As String

        '空きチャネル番号を取得
        intFileNo = CShort(FreeFile())

        strLogFileName = My.Application.Info.DirectoryPath & "\" & SYSTEM_LOG_FILE

        strMsg = Format(Today, "yyyy/MM/dd") & " " & Format(TimeOfDay, "HH:mm:ss") & " " & iStr

        '追加モードでオープン
        FileOpen(intFileNo, strLogFileName, OpenMode.Append, OpenAccess.Default, OpenShare.LockWrite)

        PrintLine(intFileNo, strMsg)

        'ファイルクローズ
        FileClose(intFileNo)

        ' Runs after every append, so each write rereads and rewrites the whole file to keep at
        ' most LOG_LIST_NUM lines.
        ClearSysLogFile()

Exit_Renamed:
        Exit Sub

Err_Renamed:

        MsgBox(CStr(Err.Number) + ":" + Err.Description + " (WriteSysLogMsg)", MsgBoxStyle.OkOnly, "ｴﾗｰ")
        Resume Exit_Renamed
    End Sub

End Module

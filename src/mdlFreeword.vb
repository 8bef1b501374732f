Module mdlFreeword

    Const FreewordTable As String = "0=====6789E=====ABCDJ=====FGHIO=====KLMNT=====PQRSY=====UVWX======Z=================)=== =5=====1234"

    ''' <summary>
    ''' ｺｰﾄﾞ無変換を フリー速報コードに変換する 
    ''' </summary>
    ''' <param name="code"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChgCodeToFreeword(ByVal code As String) As Byte()

        Dim l As Integer, c As Integer, i As Integer
        Dim ret As Integer
        Dim word() As Byte = {255, 255, 255}

        '変換テーブルにあるかを調査する
        If code.Length = 0 Then Return word

        ret = -1
        l = Len(code)
        For c = 1 To l
            i = InStr(FreewordTable, Mid(code, c, 1))
            If i > 0 Then
                ret = ret + 1
                ' The 0-based table position is written in decimal and read as hex, so "A" at
                ' position 17 becomes Val("&H16") = 22. Characters missing from the table are
                ' skipped, and unused bytes stay 255, the end code.
                word(ret) = Val("&H" & CStr(i - 1))
            End If
        Next

        '戻り
        Return word

    End Function

    ''' <summary>
    ''' フリー速報コード を ｺｰﾄﾞ無変換に変換する 
    ''' </summary>
    ''' <param name="word"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChgFreewordToCode(ByVal word() As Byte) As String

        Dim ret As String, c As Integer, i As Integer

        ret = ""
        For c = 0 To word.Length - 1
            If word(c) = 255 Then
                '終了コードならば
                Continue For
            End If

            ' Reverses that mapping: Hex(22) = "16", read back as decimal 16, picks table position
            ' 17, "A".
            i = CInt(Val(Hex(word(c))))
            ret = ret & Mid(FreewordTable, i + 1, 1)
        Next

        '戻り
        Return ret

    End Function

End Module

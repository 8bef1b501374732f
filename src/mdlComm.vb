''' <summary>
''' Holds the shared serial send and receive buffers, status fields and messages, and converts
''' between the unit's memory image and the settings structure udtWL21A20NowCfg. EEPtoIntSet decodes
''' the received image in tmpEEPRD into that structure, so tmpEEPRD must be filled first.
''' IntSettoEEP encodes the structure into tmpEEPWD behind a leading count byte, so each of its
''' offsets is the read offset plus one. Numbers and procedure strings are packed two characters per
''' byte, with F nibbles marking the end; the BTo functions unpack what the matching toB subs pack.
''' ToAscii2 and ToHex2 convert a byte to and from two hex characters.
''' </summary>
Module mdlComm
    '=========================================================================================
    '   機　能：通信用送信バッファ文字列
    ' 　　備  考：退避のときのみ
    '          wBuf     処理用
    '          rBuf     前回結果
    '          rBuf_old 前回通信の旧データ保持
    '=========================================================================================
    Public wBuf(300) As Byte        '文字列送信バッファＳ３
    ''' <summary>
    ''' rBuf and rBuf_old have the same 301 slots (0 to 300) as wBuf, so one received frame can be
    ''' kept beside the one before it.
    ''' </summary>
    Public rBuf(300) As Byte        '文字列受信バッファＳ３
    Public rBuf_old(300) As Byte        '文字列受信バッファＳ旧

    '=========================================================================================
    ' 　機　能：各アドレスの送受信データ保持変数
    '=========================================================================================
    Public tmpEEPRNo As Byte
    ''' <summary>
    ''' Read image decoded by EEPtoIntSet, which uses indexes 0 through 232; index 0 is already the
    ''' first data byte, and there is no count byte in front.
    ''' </summary>
    Public tmpEEPRD(300) As Byte   '読み出しバッファ
    ''' <summary>
    ''' Write image with 234 slots (0 to 233). IntSettoEEP puts the count G_EEP_MAX_NUM (233) at
    ''' index 0 and fills every slot, each data byte sitting one place later than in tmpEEPRD.
    ''' </summary>
    Public tmpEEPWD(233) As Byte    '書き込みバッファ

    '=========================================================================================
    ' 　機　能：入力欄表示用の機内保持変数
    '=========================================================================================
    Public tmpSettenInputMsg(10) As String      '読み出しデータ(機内)
    Public tmpSettenInputMsg_old(10) As String  '更新前データ(機内)

    '=========================================================================================
    '   機　能：定時刻時間入力最大値、下限(NUD単位)
    ' 　　備  考：
    '=========================================================================================
    Public Const G_MAX_NUD As Integer = 600000
    ''' <summary>
    ''' Limits are in the unit EEPtoIntSet produces, ten times the raw two-byte value. G_MAX_NUD
    ''' (600000) allows raw values up to 60000 for the signal times, and this smaller limit allows
    ''' up to 30000 for the power-cut time.
    ''' </summary>
    Public Const G_MAX_NUD_TEIFUKU As Integer = 300000
    ''' <summary>
    ''' Shared lower limit: a raw value of 70 gives exactly 700 and is accepted, while 69 gives 690
    ''' and is rejected, leaving the previous setting in place.
    ''' </summary>
    Public Const G_MIN_NUD As Integer = 700

    '=========================================================================================
    ' 　機　能：設定モード表示用変数
    '=========================================================================================
    Public tmpSyozaiti As String
    Public tmpSyozaiti_old As String
    Public tmpKeihouOnHd As String
    Public tmpKeihouOnHd_old As String
    Public tmpKeihouOffHd As String
    Public tmpKeihouOffHd_old As String

    '=========================================================================================
    '   機　能：通信のステータス
    '=========================================================================================
    Public Const G_COMM_MAX_NUM As Integer = 9       '最大通信ポート数

    Public Const G_NOCOMNO_MESS As String = "COMポートが選択されていません"
    Public Const G_NOTELNO_MESS As String = "通報先の電話番号が設定されていません。OKをクリックしてやり直してください"
    Public Const G_ORDERTELNO_MESS As String = "通報先が1から順に設定されていません。OKをクリックしてやり直してください"
    Public Const G_MARKTELNO_MESS As String = "ダイヤル回線の電話番号には[*]、[#]は使用できません。OKをクリックしてやり直してください"
    Public Const G_NOTUUHOCHK_MESS As String = "音声通報先に警報の指定がありません。OKをクリックしてやり直してください"
    Public Const G_NOTUUHOCHKSMS_MESS As String = "SMS通報先に警報の指定がありません。OKをクリックしてやり直してください"
    ''' <summary>
    ''' This text and G_NGSMSMESS_MESS begin with the particle の, so they read as a suffix to
    ''' whatever name is placed in front of them.
    ''' </summary>
    Public Const G_NOTSMSMESS_MESS As String = "のメッセージ文がありません。OKをクリックしてやり直してください"
    Public Const G_NGSMSMESS_MESS As String = "のメッセージ文に使用できない文字があります。OKをクリックしてやり直してください"
    Public Const G_NOTEIKITIME_MESS As String = "SMS定期通報時刻が設定されていません。OKをクリックしてやり直してください"
    Public Const G_NGTEIKITIME_MESS As String = "SMS定期通報時刻がなし～240で設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOSMSTEJYUN_MESS As String = "SMS通報手順が設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOSMSCENTORNUM_MESS As String = "SMSセンター番号が設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOMAILSIKIBETUCODE_MESS As String = "メール送信システム識別コードが設定されていません。OKをクリックしてやり直してください"
    Public Const G_NGMAILSIKIBETUCODE_MESS As String = "メール送信システム識別コードが3桁で設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOMAILTEJYUN_MESS As String = "メール送信システム通報手順が設定されていません。OKをクリックしてやり直してください"
    Public Const G_NOMAILCENTORNUM_MESS As String = "メール送信システムセンター番号が設定されていません。OKをクリックしてやり直してください"


    ''' <summary>
    ''' Joined with vbCrLf so the text shows as three separate lines.
    ''' </summary>
    Public Const G_TUUSINFRR_MESS As String = "読み込みできませんでした。" & vbCrLf & _
        "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & _
        "[OK]ボタンをクリックしてください。"

    ''' <summary>
    ''' 最大EEPROMサイズ
    ''' </summary>
    ''' <remarks></remarks>
    Public Const G_EEP_MAX_NUM As Integer = 233 'チェックサム含まず

    '=========================================================================================
    '   機　能：通信ポートの通信フラグステータス
    '=========================================================================================
    Public useComNo As Integer      '使用通信ポート番号格納
    Public useComName As String        '使用通信ポート名称
    Public wCnt As Byte     '送信バッファアドレス
    Public rCnt As Byte     '受信バッファアドレス
    Public rCnt_old As Byte     '受信バッファアドレス前回分
    Public sCnt As Byte     '送受信データ数を制御
    Public dNo As Byte     '送信データ数
    Public tEnd As Boolean
    Public loc As Integer           '送受信バッファ位置
    Public trFlg As String           '送信レベル
    Public msFlg As String           'SmapleMML送信レベル
    Public trStep As Integer         '送信ステップ数
    Public tr1stOr2nd As Integer     '1回目送信か2回目送信か
    Public strDataReceived As String   '受信データストックレジスター
    Public SorB As Integer          'シングルボイス：0、バイナリー：1

    Public wl21Ver As String        'displays the version of WL21

#Region " 通信表示用 "
    '=========================================================================================
    ' 　機　能：通信前後のモニタ比較用
    '=========================================================================================
    Function G_CheckComm( _
        ByVal intCommCh As Short, _
        ByVal comList As String() _
    ) As Boolean

        ' Reports whether the name built from intCommCh, e.g. 3 giving "COM3", appears in comList.
        ' The flag starts False, so a list with no match returns False.
        Dim CommFLG As Boolean = False
        Dim i As Integer

        ' UBound of a zero-length array is -1, so for an empty list the loop body never runs.
        For i = 0 To UBound(comList)
            ' Only indexes 0 through G_COMM_MAX_NUM (9), the first ten names, are examined, and a
            ' match further down the list is not found.
            If i > G_COMM_MAX_NUM Then
                Exit For
            End If
            ' Whole-string comparison: an entry must equal "COM" followed by the number's digits,
            ' e.g. intCommCh 12 needs "COM12".
            If comList(i) = "COM" & CStr(intCommCh) Then
                CommFLG = True
                Exit For
            End If
        Next
        G_CheckComm = CommFLG
    End Function

#End Region

#Region "asciiへの変換"
    ''' <summary>
    '''    機　能：バイトデータをアスキーに変換する(2byte)
    ''' 　　引　数：ByVal src As Byte [IN]  :変換元データ
    '''            ByRef desu As Byte , ByRef desl As Byte [OUT] :変換後データ
    ''' 　　戻り値：なし
    ''' 　　機能説明：src AND &H0Fの下位4ビットに&H30をORし、&H39を超えれば&H7を足す
    '''            上位4ビットも同様に変換しASCIIコードをセットする
    ''' </summary>
    ''' <remarks>出力は大文字</remarks>
    Public Sub ToAscii2(ByVal src As Byte, ByRef desU As Byte, ByRef desL As Byte)

        ' Each nibble becomes an uppercase hex digit character. Values 0-9 map to &H30-&H39, and
        ' 10-15 first land on &H3A-&H3F, then the +7 moves them to &H41-&H46 ('A'-'F'). Example:
        ' &H3C gives desU &H33 ('3') and desL &H43 ('C').
        Dim i As Byte

        i = CByte(src And &HF)
        desL = CByte(i Or &H30)

        If desL > &H39 Then
            desL = CByte(desL + &H7)
        End If

        ' Shifting the Byte right by 4 leaves only the high nibble (0-15), so the same OR and +7
        ' mapping used for the low digit applies.
        i = src >> 4
        desU = CByte(i Or &H30)

        If desU > &H39 Then
            desU = CByte(desU + &H7)
        End If


    End Sub
#End Region

#Region "HEXへの変換"
    ''' <summary>
    '''    機　能：アスキーをバイトデータに変換する(2byte)
    ''' 　　引　数：ByVal srcU As Byte, ByVal srcL As Byte [IN]  
    '''             :変換元アスキーデータ(上位下位、16進数)
    '''            ByRef des As Byte [OUT] :変換後データ(16進数)
    ''' 　　戻り値：変換できればTrue、&HFFが含まれていればFalse
    ''' 　　機能説明：&H39を超えれば&H7を引き、上位を4ビットシフトして下位4ビットとORする
    ''' </summary>
    ''' <remarks>予め上位下位のデータを作成しておく</remarks>
    Public Function ToHex2(ByVal srcU As Byte, ByVal srcL As Byte, ByRef des As Byte) As Boolean

        ' Inverse of ToAscii2: two hex digit characters become one byte, e.g. &H33 and &H43 ('3',
        ' 'C') give &H3C. It returns False and leaves des untouched when either input is &HFF,
        ' otherwise True.
        Dim bytResult As Byte

        ' &HFF in either position is treated as no data, and this test runs before any conversion.
        If (srcU = &HFF) Or (srcL = &HFF) Then
            ToHex2 = False
            Exit Function
        End If

        ' After the &HFF test no other range check is made, so the result stays True for any other
        ' pair of input bytes.
        ToHex2 = True

        ' Letters 'A'-'F' (&H41-&H46) minus 7 become &H3A-&H3F, whose low nibble is 10-15. Digit
        ' characters are left unchanged.
        If srcU > &H39 Then
            srcU = CByte(srcU - &H7)
        End If

        ' The shift is done on a Byte, so the high bits of the character code fall off and only
        ' its low nibble remains, moved into bits 4-7. Example: &H33 << 4 gives &H30.
        bytResult = srcU << 4

        If srcL > &H39 Then
            srcL = CByte(srcL - &H7)
        End If

        ' The low character is masked to its low nibble before the OR. The upper one needs no mask
        ' because the Byte shift already dropped its high bits.
        bytResult = CByte((bytResult Or (srcL And &HF)))
        des = bytResult

    End Function
#End Region

    '=========================================================================================
    ' 　機　能：記号(電話番号)を変換する
    ' 　 備  考：
    '=========================================================================================
    Private Function ChgTelMark(ByVal src As Byte) As Byte
        ' Maps one 4-bit digit of a packed number to its character. 10, 11 and 12 become '*', '#'
        ' and ',', the codes TeltoB and CentorNumtoB produce for those symbols. Every other value
        ' is ORed with &H30, so 0-9 become '0'-'9'.
        Dim mmm As Byte

        mmm = src
        Select Case src
            Case &HA    '*
                mmm = &H2A
            Case &HB    '#
                mmm = &H23
            Case &HC    ',(接続指定子)
                mmm = &H2C
            Case Else
                mmm = CByte(mmm Or &H30)
        End Select
        Return mmm
    End Function

    '=========================================================================================
    ' 　機　能：記号(通報手順)を変換する
    ' 　 備  考：
    '=========================================================================================
    Private Function ChgTejyunMark(ByVal src As Byte) As Byte
        ' Nibble-to-character map for procedure strings: 11 becomes '#' and 13 becomes 'D',
        ' matching the substitutions in TejyuntoB. Other values are ORed with &H30, so unlike
        ' ChgTelMark, 10 and 12 get no symbol here.
        Dim mmm As Byte

        mmm = src
        Select Case src
            Case &HB    '#
                mmm = &H23
            Case &HD    'D
                mmm = &H44
            Case Else
                mmm = CByte(mmm Or &H30)
        End Select
        Return mmm
    End Function

    '=========================================================================================
    ' 　機　能：電話番号をバイナリーからアスキー変換する
    ' 　引　数：ByVal srcB As Byte [IN]   :変換元データ配列
    '　　戻り値：変換後データ
    ' 　機能説明：srcB AND &HF0 が &HF0ならば終了、
    '              SHR4して変換する
    '              次に　AND &H0Fが &HFならば終了
    ' 　  履  歴：
    '            V01_0001:半角*#
    '=========================================================================================
    Public Function BToTel(ByVal srcB() As Byte) As String
        ' Unpacks up to 12 bytes into a string of at most 24 characters, two per byte with the
        ' high nibble first. A nibble of &HF ends the number wherever it appears, so the padding
        ' TeltoB writes is dropped.
        Dim i As Integer 'カウント用
        Dim j As Integer
        Dim k As Byte 'ワーク領域
        Dim endflg As Integer
        Dim ex(23) As Byte          '変換できる最大配列
        Dim des() As Byte
        Dim str As String

        ' endflg holds the index of the last character written, and -1 means the very first nibble
        ' was already the end marker.
        endflg = -1
        i = 0
        Do
            k = CByte(srcB(i) And &HF0)
            ' A high nibble of F means no further digits, as in the &HFF bytes TeltoB writes past
            ' the end of a number.
            If k = &HF0 Then Exit Do
            ' k is a Byte, so after the mask and the shift it holds 0-15.
            k = k >> 4
            ex(i * 2) = ChgTelMark(k)
            endflg = i * 2
            '下位4ビットチェック&F
            k = CByte(srcB(i) And &HF)
            ' A low nibble of F is the padding for an odd-length number: bytes &H12, &H3F decode
            ' to "123".
            If k = &HF Then Exit Do
            ex(i * 2 + 1) = ChgTelMark(k)
            endflg = i * 2 + 1
            i += 1
        Loop Until (i > 11)

        ' A blank number, whose first byte is &HFx, returns an empty string.
        If endflg = -1 Then
            BToTel = ""
            Exit Function
        End If

        ' Copies only the characters actually decoded, so the unused zero slots of ex do not end
        ' up in the string.
        ReDim des(endflg)
        For j = 0 To endflg
            des(j) = ex(j)
        Next

        ' Every mapped value is below &H80, so ASCII decoding gives one character per byte.
        str = System.Text.Encoding.ASCII.GetString(des)

        BToTel = str

    End Function

    '=========================================================================================
    ' 　機　能：電話番号の頭(8桁)をバイナリーからアスキー変換する
    ' 　引　数：ByVal srcB As Byte [IN]   :変換元データ配列
    '　　戻り値：変換後データ
    ' 　機能説明：srcB AND &HF0 が &HF0ならば終了、
    '              SHR4して変換する
    '              次に　AND &H0Fが &HFならば終了
    ' 　  履  歴：
    '            V06頭だし
    '=========================================================================================
    Public Function BToTelHead(ByVal srcB() As Byte) As String
        ' Same unpacking as BToTel, but for only 4 bytes (8 characters) and with no symbol
        ' mapping: each nibble is simply ORed with &H30.
        Dim i As Integer 'カウント用
        Dim j As Integer
        Dim k As Byte 'ワーク領域
        Dim endflg As Integer
        Dim ex(7) As Byte          '変換できる最大配列
        Dim des() As Byte
        Dim str As String

        endflg = -1
        i = 0
        Do
            k = CByte(srcB(i) And &HF0)
            If k = &HF0 Then Exit Do
            k = k >> 4
            ' Nibble values 10-14 are not turned into symbols here; they become &H3A-&H3E.
            ex(i * 2) = CByte(k Or &H30)
            endflg = i * 2
            '下位4ビットチェック&F
            k = CByte(srcB(i) And &HF)
            If k = &HF Then Exit Do
            ex(i * 2 + 1) = CByte(k Or &H30)
            endflg = i * 2 + 1
            i += 1
        Loop Until (i > 3)

        If endflg = -1 Then
            BToTelHead = ""
            Exit Function
        End If

        ReDim des(endflg)
        For j = 0 To endflg
            des(j) = ex(j)
        Next

        str = System.Text.Encoding.ASCII.GetString(des)

        BToTelHead = str

    End Function

    '=========================================================================================
    ' 　機　能：通報手順をバイナリーからアスキー変換する
    ' 　引　数：ByVal srcB As Byte [IN] :変換元データ配列
    ' 　機能説明：srcB AND &HF0 が &HF0ならば終了、
    '              SHR4して変換する
    '              次に　AND &H0Fが &HFならば終了
    ' 　  履  歴：
    '            V01_0001:半角*#
    '=========================================================================================
    Public Function BToTejyun(ByVal srcB() As Byte) As String
        ' Unpacks up to 10 bytes (20 characters) of a procedure string. It uses ChgTejyunMark so
        ' that nibbles 11 and 13 come back as '#' and 'D', and the end-marker rules are those of
        ' BToTel.
        Dim i As Integer 'カウント用
        Dim j As Integer
        Dim k As Byte 'ワーク領域
        Dim endflg As Integer
        Dim ex(19) As Byte          '変換できる最大配列
        Dim des() As Byte
        Dim str As String

        endflg = -1
        i = 0
        Do
            k = CByte(srcB(i) And &HF0)
            If k = &HF0 Then Exit Do
            k = k >> 4
            ex(i * 2) = ChgTejyunMark(k)
            endflg = i * 2
            '下位4ビットチェック&F
            k = CByte(srcB(i) And &HF)
            If k = &HF Then Exit Do
            ex(i * 2 + 1) = ChgTejyunMark(k)
            endflg = i * 2 + 1
            i += 1
        Loop Until (i > 9)
        If endflg = -1 Then
            BToTejyun = ""
            Exit Function
        End If

        ReDim des(endflg)
        For j = 0 To endflg
            des(j) = ex(j)
        Next

        str = System.Text.Encoding.ASCII.GetString(des)
        BToTejyun = str

    End Function

    '=========================================================================================
    '　機能：センター番号をバイナリーからアスキー変換する
    '  引　数: ByVal srcB As Byte [IN] :変換元データ配列
    '   機能説明：srcB AND &HF0 が &HF0ならば終了、
    '              SHR4して変換する
    '              次に　AND &H0Fが &HFならば終了
    ' 　  履  歴：
    '            V06:半角*#
    '=========================================================================================
    Public Function BToCentorNum(ByVal srcB() As Byte) As String
        ' Same decoding as BToTel, 12 bytes to at most 24 characters with '*', '#' and ','
        ' restored, applied to center numbers packed by CentorNumtoB.
        Dim i As Integer 'カウント用
        Dim j As Integer
        Dim k As Byte 'ワーク領域
        Dim endflg As Integer
        Dim ex(23) As Byte          '変換できる最大配列
        Dim des() As Byte
        Dim str As String

        endflg = -1
        i = 0
        Do
            k = CByte(srcB(i) And &HF0)
            If k = &HF0 Then Exit Do
            k = k >> 4
            ex(i * 2) = ChgTelMark(k)
            endflg = i * 2
            '下位4ビットチェック&F
            k = CByte(srcB(i) And &HF)
            If k = &HF Then Exit Do
            ex(i * 2 + 1) = ChgTelMark(k)
            endflg = i * 2 + 1
            i += 1
        Loop Until (i > 11)

        If endflg = -1 Then
            BToCentorNum = ""
            Exit Function
        End If

        ReDim des(endflg)
        For j = 0 To endflg
            des(j) = ex(j)
        Next

        str = System.Text.Encoding.ASCII.GetString(des)

        BToCentorNum = str

    End Function

    '=========================================================================================
    ' 　機　能：EEPROMの中身をインデックスセットにコピーする
    ' 　引　数：nothing
    ' 　戻り値：nothing
    ' 　機能説明：EEPROMのbyte配列形式もデータをindexに格納する
    ' 　履　歴：
    '=========================================================================================
    Public Sub EEPtoIntSet()
        ' Decodes tmpEEPRD into udtWL21A20NowCfg. The offsets used here start at 0 for the first
        ' data byte, one lower than the positions IntSettoEEP writes. Time values outside their
        ' limits are skipped, while strings and flags are always overwritten.
        Dim bytTemp As Byte
        Dim mask As Byte
        Dim i As Integer
        Dim j As Integer
        Dim lngWakuNum As Integer
        Dim bytWork() As Byte

        '[0]
        '	bit76543210
        '	|||||||_	1:51秒
        '   ||||||_     1:55秒　(どちらも0なら65秒/60秒)
        '	|||||_      起動60秒
        '	|||______	音声完了送出		0bit	なし(旧仕様)／1bit	あり
        '	|______	SMS個別解除	0bit	組	1	個別解除(旧仕様)

        bytTemp = tmpEEPRD(0)

        ' Bit 0 takes priority over bit 1, so a byte with both set (&H03) still gives akrd51. With
        ' neither bit set the dial type becomes akrd65Or60.
        If CBool(bytTemp And &H1) Then
            mdlWL100FileIO.udtWL21A20NowCfg.intDialType = CInt(mdlWL100FileIO.SETTING_TYPE.akrd51)
        ElseIf CBool(bytTemp And &H2) Then
            mdlWL100FileIO.udtWL21A20NowCfg.intDialType = CInt(mdlWL100FileIO.SETTING_TYPE.akrd55)
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.intDialType = CInt(mdlWL100FileIO.SETTING_TYPE.akrd65Or60)
        End If

        If CBool(bytTemp And &H4) Then
            mdlWL100FileIO.udtWL21A20NowCfg.blnKidou60Sec = True
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.blnKidou60Sec = False
        End If

        ' Bit 4 is the voice-complete flag. Bits 3, 5 and 6 are not decoded; on the write side
        ' IntSettoEEP derives them from the destination lists.
        If CBool(bytTemp And &H10) Then
            mdlWL100FileIO.udtWL21A20NowCfg.intOnseiEnd = CInt(mdlWL100FileIO.SETTING_TYPE.OnseiAri)
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.intOnseiEnd = CInt(mdlWL100FileIO.SETTING_TYPE.OnseiNasi)
        End If

        ' Decimal 128 is bit 7.
        If CBool(bytTemp And 128) Then
            mdlWL100FileIO.udtWL21A20NowCfg.blnSMSKobetuKaijo = True
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.blnSMSKobetuKaijo = False
        End If

        '[1]
        '	bit76543210
        '	　　　　　　|____	メール送信システム使用　動作設定(0未使用　１使用)
        '	　　　　　|____	メール送信システム個別解除(0組単位　１個別)
        '	　　　　|____	メール送信システム全解除

        bytTemp = tmpEEPRD(1)
        ' Byte 1 is read as three flags at bits 1, 2 and 3, and its other bits are ignored. These
        ' flags line up with bits 1-3 of tmpEEPWD(2) on the write side.
        If CBool(bytTemp And &H2) Then
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailSiyou = True
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailSiyou = False
        End If
        If CBool(bytTemp And &H4) Then
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailKobetuKaijo = True
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailKobetuKaijo = False
        End If
        If CBool(bytTemp And &H8) Then
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailZenKaijo = True
        Else
            mdlWL100FileIO.udtWL21A20NowCfg.blnMailZenKaijo = False
        End If

        '[2]設定モード
        '	bit76543210
        '	||||||||_	1台目			０：SMS設定　　１：アナログ設定モード
        '	|||||||_	2台目
        '	||||||_	3台目
        '	|||||_	4台目
        '	||||_	5台目
        '	|||_	6台目
        '	||_	7台目
        '	|_	8台目
        mask = &H1
        ' Bit n-1 of byte 2 gives device n: set stores 1 and clear stores 0. Example: &H05 marks
        ' devices 1 and 3 and clears the other six.
        For i = 1 To 8
            bytTemp = tmpEEPRD(2) And mask
            If bytTemp = mask Then mdlWL100FileIO.udtWL21A20NowCfg.intSettenType(i) = 1 Else mdlWL100FileIO.udtWL21A20NowCfg.intSettenType(i) = 0
            mask = mask << 1
        Next i

        ' [3]SMS定期通報時刻
        mdlWL100FileIO.udtWL21A20NowCfg.intSMSTeikiJikan = tmpEEPRD(3)

        '====================================================================================
        '[4-19]　各信号の通報時間　(2bytes×8CH) 各２byteBIN
        ' 　　		秒数×１０表記
        '	 　　[4:5] [6:7] [8:9] [10:11]
        '           [12:13] [14:15] [16:17] [18:19]
        '====================================================================================
        For i = 0 To 15
            ' The index i is advanced inside the body, so each pass reads a high/low byte pair and
            ' the For adds one more, stepping by two. Example, first pass: i=0 reads [4] as the
            ' high byte, then i=1 reads [5], and the channel is (1+1)\2 = 1. Bytes &H01, &H2C give
            ' (256+44)*10 = 3000.
            lngWakuNum = tmpEEPRD(4 + i) * 256
            i = i + 1
            lngWakuNum = (lngWakuNum + tmpEEPRD(4 + i)) * 10
            ' A value outside 700 to 600000 after scaling is skipped, so that channel keeps
            ' whatever lngChatTime held before. Raw &H00, &H00 gives 0 and is not applied.
            If lngWakuNum <= G_MAX_NUD And lngWakuNum >= G_MIN_NUD Then
                udtWL21A20NowCfg.lngChatTime((i + 1) \ 2) = lngWakuNum
            End If
        Next

        '[20:21]　停電復旧　　　2BYTE
        ' 　　	秒数×１０表記
        lngWakuNum = tmpEEPRD(20) * 256
        lngWakuNum = (lngWakuNum + tmpEEPRD(21)) * 10
        ' The power-cut time uses the smaller upper limit G_MAX_NUD_TEIFUKU (300000). Any raw
        ' value above 30000 or below 70 leaves lngPowerCutTime unchanged.
        If lngWakuNum <= G_MAX_NUD_TEIFUKU And lngWakuNum >= G_MIN_NUD Then
            udtWL21A20NowCfg.lngPowerCutTime = lngWakuNum
        End If

        '====================================================================================
        ' [22～29]検出CH1～CH6　(IN1～IN8)
        '====================================================================================
        mask = 1
        ' Bytes 22-29 each hold one input's channel mask for CH1-CH6 in bits 0-5, and bits 6 and 7
        ' are not read. Example: &H21 sets channels 1 and 6.
        For i = 1 To 6
            bytTemp = tmpEEPRD(22) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN1(i) = True Else udtWL21A20NowCfg.blnIN1(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(23) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN2(i) = True Else udtWL21A20NowCfg.blnIN2(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(24) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN3(i) = True Else udtWL21A20NowCfg.blnIN3(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(25) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN4(i) = True Else udtWL21A20NowCfg.blnIN4(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(26) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN5(i) = True Else udtWL21A20NowCfg.blnIN5(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(27) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN6(i) = True Else udtWL21A20NowCfg.blnIN6(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(28) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN7(i) = True Else udtWL21A20NowCfg.blnIN7(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(29) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnIN8(i) = True Else udtWL21A20NowCfg.blnIN8(i) = False
            mask = mask << 1
        Next
        '[30]全解除
        mask = 1
        ' Byte 30 uses the same six-bit layout for the all-release flags, and byte 31 does the
        ' same for the restore flags.
        For i = 1 To 6
            bytTemp = tmpEEPRD(30) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnZenkaijo(i) = True Else udtWL21A20NowCfg.blnZenkaijo(i) = False
            mask = mask << 1
        Next
        '[31]復旧
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(31) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnTeihuku(i) = True Else udtWL21A20NowCfg.blnTeihuku(i) = False
            mask = mask << 1
        Next
        '[32:39]	検出CHSMS1～CHSMS8
        mask = 1
        ' Bytes 32-39 repeat the input-mask layout for the SMS side of inputs 1-8.
        For i = 1 To 6
            bytTemp = tmpEEPRD(32) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS1(i) = True Else udtWL21A20NowCfg.blnINSMS1(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(33) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS2(i) = True Else udtWL21A20NowCfg.blnINSMS2(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(34) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS3(i) = True Else udtWL21A20NowCfg.blnINSMS3(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(35) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS4(i) = True Else udtWL21A20NowCfg.blnINSMS4(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(36) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS5(i) = True Else udtWL21A20NowCfg.blnINSMS5(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(37) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS6(i) = True Else udtWL21A20NowCfg.blnINSMS6(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(38) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS7(i) = True Else udtWL21A20NowCfg.blnINSMS7(i) = False
            mask = mask << 1
        Next
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(39) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnINSMS8(i) = True Else udtWL21A20NowCfg.blnINSMS8(i) = False
            mask = mask << 1
        Next
        '[40] 復旧SMS CH1～CH6
        mask = 1
        ' Bytes 40 (SMS restore) and 41 (periodic SMS) are six-bit channel masks as well.
        For i = 1 To 6
            bytTemp = tmpEEPRD(40) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnTeihukuSMS(i) = True Else udtWL21A20NowCfg.blnTeihukuSMS(i) = False
            mask = mask << 1
        Next
        '[41] 定期SMS
        mask = 1
        For i = 1 To 6
            bytTemp = tmpEEPRD(41) And mask
            If bytTemp = mask Then udtWL21A20NowCfg.blnTeikiSMS(i) = True Else udtWL21A20NowCfg.blnTeikiSMS(i) = False
            mask = mask << 1
        Next

        '====================================================================================
        ' [42-113]音声通報先	(12bytes×6)
        '====================================================================================
        lngWakuNum = 12
        ' 12バイトでループ
        For i = 0 To 5
            ' Six 12-byte blocks from 42 to 113: destination i+1 starts at 42 + 12*i, so
            ' destination 3 starts at 66.
            ReDim bytWork(lngWakuNum - 1)
            For j = 0 To lngWakuNum - 1
                bytWork(j) = tmpEEPRD(42 + (lngWakuNum * i) + j)
            Next j

            ' Element 0 of strTelNumb is not filled; destinations occupy indexes 1-6.
            udtWL21A20NowCfg.strTelNumb(i + 1) = BToTel(bytWork)
        Next i

        'SMS通報手順
        lngWakuNum = 10
        ' SMS procedure: 10 bytes at 114-123 (113 + 1 + i), decoded with the '#'/'D' map.
        ReDim bytWork(lngWakuNum - 1)
        For i = 0 To lngWakuNum - 1
            bytWork(i) = tmpEEPRD(113 + 1 + i)
        Next i
        udtWL21A20NowCfg.strSMSTuuhouTejyun = BToTejyun(bytWork)

        'SMSセンター番号
        lngWakuNum = 12
        ' SMS center number: 12 bytes at 124-135.
        ReDim bytWork(lngWakuNum - 1)
        For i = 0 To lngWakuNum - 1
            bytWork(i) = tmpEEPRD(123 + 1 + i)
        Next i
        udtWL21A20NowCfg.strSMSCentorNum = BToCentorNum(bytWork)

        'SMS通報先
        lngWakuNum = 12
        ' 12バイトでループ
        For i = 0 To 5
            ' SMS destinations: six 12-byte blocks at 136-207, laid out like the voice
            ' destinations.
            ReDim bytWork(lngWakuNum - 1)
            For j = 0 To lngWakuNum - 1
                bytWork(j) = tmpEEPRD(135 + 1 + (lngWakuNum * i) + j)
            Next j

            udtWL21A20NowCfg.strTelNumbSMS(i + 1) = BToTel(bytWork)
        Next i

        'メール通報手順
        lngWakuNum = 10
        ' Mail procedure: 10 bytes at 208-217.
        ReDim bytWork(lngWakuNum - 1)
        For i = 0 To lngWakuNum - 1
            bytWork(i) = tmpEEPRD(207 + 1 + i)
        Next i
        udtWL21A20NowCfg.strMailTuuhouTejyun = BToTejyun(bytWork)

        'SMS、メールセンター番号
        lngWakuNum = 12
        ' Mail center number: 12 bytes at 218-229.
        ReDim bytWork(lngWakuNum - 1)
        For i = 0 To lngWakuNum - 1
            bytWork(i) = tmpEEPRD(217 + 1 + i)
        Next i
        udtWL21A20NowCfg.strMailCentorNum = BToCentorNum(bytWork)

        'SMS、メールシステム識別コード
        lngWakuNum = 3
        ' The three bytes at 230-232 are the last data read, and their conversion is handed to
        ' mdlFreeword.ChgFreewordToCode.
        ReDim bytWork(lngWakuNum - 1)
        For i = 0 To lngWakuNum - 1
            bytWork(i) = tmpEEPRD(229 + 1 + i)
        Next i
        udtWL21A20NowCfg.strMailSikibetuCode = mdlFreeword.ChgFreewordToCode(bytWork)


    End Sub

    '=========================================================================================
    ' 　機　能：電話番号をアスキー送信データをバイナリーに変換する
    ' 　引　数：ByRef tmpB As Byte() [OUT]   :変換先データ配列
    '          s As String  [IN]  :変換元データ
    ' 　機能説明：上位桁を<<4し、下位桁(3-0)&HFとORしていれる
    ' 　  履  歴：
    '　　　　　　V01_0001:半角*#
    '=========================================================================================
    Public Sub TeltoB(ByRef tmpB() As Byte, ByVal s As String)
        ' Packs a phone number into exactly 12 bytes, two characters per byte with the first in
        ' the high nibble. tmpB must have at least 12 elements, and characters after the 24th are
        ' ignored.
        Dim b As Byte  'ワーク領域
        Dim c As Byte
        Dim i As Integer
        Dim ms() As Byte
        ' The symbols are swapped for control characters coded &H0A, &H0B and &H0C. The low-nibble
        ' mask below then turns '*', '#' and ',' into 10, 11 and 12, which ChgTelMark turns back
        ' into symbols.
        s = Replace(s, "*", vbLf, , , vbBinaryCompare)
        s = Replace(s, "#", vbVerticalTab, , , vbBinaryCompare)
        s = Replace(s, ",", vbFormFeed, , , vbBinaryCompare)

        ' Gives GetBytes an empty string instead of Nothing; an empty input then makes all 12
        ' bytes &HFF.
        If s Is Nothing Then s = ""
        ' Digits '0'-'9' are &H30-&H39, so masking with &HF leaves 0-9.
        ms = System.Text.Encoding.ASCII.GetBytes(s)

        For i = 0 To 11
            '上位
            If i * 2 <= UBound(ms) Then
                b = CByte(ms(i * 2) And &HF)
                b = b << 4
            Else
                tmpB(i) = &HFF
                Continue For
            End If
            '下位、なければF

            If i * 2 + 1 <= UBound(ms) Then
                c = CByte(ms(i * 2 + 1) And &HF)
            Else
                ' For an odd length, the last byte gets F in its low nibble. Example: "123" gives
                ' &H12, &H3F, then ten bytes of &HFF.
                c = &HF
            End If

            b = b Or c
            tmpB(i) = b
        Next

    End Sub

    '=========================================================================================
    ' 　機　能：電話番号の頭をアスキー(半角のみ)送信データをバイナリーに変換する
    ' 　引　数：ByRef tmpB As Byte() [OUT]   :変換先データ配列
    '          s As String  [IN]  :変換元データ
    ' 　機能説明：上位桁を<<4し、下位桁(3-0)&HFとORしていれる
    ' 　  履  歴：
    '　　　　　　V01_0001:半角*#
    '=========================================================================================
    Public Sub TelHeadtoB(ByRef tmpB() As Byte, ByVal s As String)
        ' Packs the first 8 characters of s into 4 bytes, with the same nibble order and &HF/&HFF
        ' padding as TeltoB. No symbol substitution is made, so each character contributes only
        ' its low four bits.
        Dim b As Byte  'ワーク領域
        Dim c As Byte
        Dim i As Integer
        Dim ms() As Byte

        ms = System.Text.Encoding.ASCII.GetBytes(s)

        ' Only four bytes are written, so tmpB needs at least four elements.
        For i = 0 To 3
            '上位
            If i * 2 <= UBound(ms) Then
                b = CByte(ms(i * 2) And &HF)
                b = b << 4
            Else
                tmpB(i) = &HFF
                Continue For
            End If
            '下位、なければF

            If i * 2 + 1 <= UBound(ms) Then
                c = CByte(ms(i * 2 + 1) And &HF)
            Else
                c = &HF
            End If

            b = b Or c
            tmpB(i) = b
        Next

    End Sub

    '=========================================================================================
    ' 　機　能：通報手順をアスキー送信データをバイナリーに変換する
    ' 　引　数：ByRef tmpB As Byte() [OUT]   :変換先データ配列
    '          s As String  [IN]  :変換元データ
    ' 　機能説明：上位桁を<<4し、下位桁(3-0)&HFとORしていれる
    ' 　  履  歴：
    '　　　　　　V01_0001:半角*#
    '=========================================================================================
    Public Sub TejyuntoB(ByRef tmpB() As Byte, ByVal s As String)
        ' Packs a procedure string into 10 bytes (20 characters) like TeltoB. '#' becomes &H0B and
        ' 'D' becomes &H0D, so they survive as nibbles 11 and 13 for ChgTejyunMark. The
        ' binary-compare Replace is case-sensitive, so a lowercase 'd' (&H64) is packed as nibble
        ' 4.
        Dim b As Byte  'ワーク領域
        Dim c As Byte
        Dim i As Integer
        Dim ms() As Byte
        s = Replace(s, "#", vbVerticalTab, , , vbBinaryCompare)
        s = Replace(s, "D", vbCr, , , vbBinaryCompare)

        If s Is Nothing Then s = ""
        ms = System.Text.Encoding.ASCII.GetBytes(s)

        For i = 0 To 9
            '上位
            If i * 2 <= UBound(ms) Then
                b = CByte(ms(i * 2) And &HF)
                b = b << 4
            Else
                ' Unused bytes become &HFF, so BToTejyun stops there.
                tmpB(i) = &HFF
                Continue For
            End If
            '下位、なければF
            If i * 2 + 1 <= UBound(ms) Then
                c = CByte(ms(i * 2 + 1) And &HF)
            Else
                c = &HF
            End If
            b = b Or c
            tmpB(i) = b
        Next

    End Sub

    '=========================================================================================
    ' 　機　能：センター番号をアスキー送信データをバイナリーに変換する
    ' 　引　数：ByRef tmpB As Byte() [OUT]   :変換先データ配列
    '          s As String  [IN]  :変換元データ
    ' 　機能説明：上位桁を<<4し、下位桁(3-0)&HFとORしていれる
    ' 　  履  歴：
    '　　　　　　V06:半角*#
    '=========================================================================================
    Public Sub CentorNumtoB(ByRef tmpB() As Byte, ByVal s As String)
        ' Encodes a center number exactly as TeltoB does: 12 bytes, with '*', '#' and ',' mapped
        ' to nibbles 10-12. BToCentorNum is its reverse.
        Dim b As Byte  'ワーク領域
        Dim c As Byte
        Dim i As Integer
        Dim ms() As Byte
        s = Replace(s, "*", vbLf, , , vbBinaryCompare)
        s = Replace(s, "#", vbVerticalTab, , , vbBinaryCompare)
        s = Replace(s, ",", vbFormFeed, , , vbBinaryCompare)

        If s Is Nothing Then s = ""
        ms = System.Text.Encoding.ASCII.GetBytes(s)

        For i = 0 To 11
            '上位
            If i * 2 <= UBound(ms) Then
                b = CByte(ms(i * 2) And &HF)
                b = b << 4
            Else
                tmpB(i) = &HFF
                Continue For
            End If
            '下位、なければF

            If i * 2 + 1 <= UBound(ms) Then
                c = CByte(ms(i * 2 + 1) And &HF)
            Else
                c = &HF
            End If

            b = b Or c
            tmpB(i) = b
        Next

    End Sub

    '=========================================================================================
    ' 　機　能：インデックスの中身を送信バイト配列にコピーする
    ' 　引　数：nothing
    ' 　戻り値：nothing 
    ' 　機能説明：indexからコピーする、データ変換を行う
    ' 　備  考：[0]はデータ数、以降は読み出しデータの位置+1
    '=========================================================================================
    Public Sub IntSettoEEP()
        ' Encodes udtWL21A20NowCfg into tmpEEPWD. Index 0 carries the count G_EEP_MAX_NUM, and
        ' every data byte sits one place later than in tmpEEPRD, so each fixed offset below is the
        ' EEPtoIntSet offset plus one. All indexes from 0 to 233 are assigned.
        Dim mask As Byte
        Dim tmpTime As Integer  'ワーク領域
        Dim i As Integer
        Dim j As Integer

        '=========================================================================================
        ' [1]
        '	bit76543210
        '	|||||||_	1:51秒
        '   ||||||_     1:55秒
        '	|||||_      起動60秒
        '	||||_       音声通報先あり
        '	|||_	    音声完了送出
        '	||_         全解除あり
        '	|_	        SMS通報先あり
        '	bit7        SMS個別解除

        tmpEEPWD(0) = CByte(G_EEP_MAX_NUM)
        ' Byte 1 collects flags. Bits 0, 1, 2, 4 and 7 come straight from the settings, and bits
        ' 3, 5 and 6 are derived from the destination lists below.
        Dim tmpByte As Byte = 0
        ' akrd65Or60 sets neither bit 0 nor bit 1, which is how EEPtoIntSet tells it apart.
        If udtWL21A20NowCfg.intDialType = mdlWL100FileIO.SETTING_TYPE.akrd51 Then
            tmpByte = CByte(tmpByte Or 1)
        ElseIf udtWL21A20NowCfg.intDialType = mdlWL100FileIO.SETTING_TYPE.akrd55 Then
            tmpByte = CByte(tmpByte Or 2)
        End If

        If udtWL21A20NowCfg.blnKidou60Sec = True Then
            tmpByte = CByte(tmpByte Or 4)
        End If

        '１つでも指定があれば_3
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            ' Bit 3 means at least one voice destination is non-empty. The loops start at 1
            ' because the destination arrays are filled from index 1.
            If udtWL21A20NowCfg.strTelNumb(i) <> "" Then
                tmpByte = CByte(tmpByte Or 8)
                Exit For
            End If
        Next

        If udtWL21A20NowCfg.intOnseiEnd = mdlWL100FileIO.SETTING_TYPE.OnseiAri Then
            tmpByte = CByte(tmpByte Or 16)
        End If

        '１つでも指定があれば_5
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            ' Bit 5 needs a destination with a number and an all-release flag at the same index.
            ' Example: a number only at 2 and all-release only at 3 leaves the bit clear.
            If udtWL21A20NowCfg.strTelNumb(i) <> "" And udtWL21A20NowCfg.blnZenkaijo(i) = True Then
                tmpByte = CByte(tmpByte Or 32)
                Exit For
            End If
        Next

        '１つでも指定があれば_6
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            ' Bit 6 means at least one SMS destination is non-empty.
            If udtWL21A20NowCfg.strTelNumbSMS(i) <> "" Then
                tmpByte = CByte(tmpByte Or 64)
                Exit For
            End If
        Next

        If udtWL21A20NowCfg.blnSMSKobetuKaijo = True Then
            tmpByte = CByte(tmpByte Or 128)
        End If

        tmpEEPWD(1) = tmpByte
        '[2]
        tmpByte = 0
        '_0
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            ' Byte 2 bit 0 means some SMS destination has both a number and periodic SMS enabled.
            If udtWL21A20NowCfg.strTelNumbSMS(i) <> "" And udtWL21A20NowCfg.blnTeikiSMS(i) = True Then
                tmpByte = CByte(tmpByte Or 1)
                Exit For
            End If
        Next

        If udtWL21A20NowCfg.blnMailSiyou = True Then
            tmpByte = CByte(tmpByte Or 2)
        End If

        If udtWL21A20NowCfg.blnMailKobetuKaijo = True Then
            tmpByte = CByte(tmpByte Or 4)
        End If

        If udtWL21A20NowCfg.blnMailZenKaijo = True Then
            tmpByte = CByte(tmpByte Or 8)
        End If

        '１つでも指定があれば_4
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            ' Bit 4 is set for any index where a voice destination has a number and restore on, or
            ' an SMS destination has a number and SMS restore on.
            If (udtWL21A20NowCfg.strTelNumb(i) <> "" And udtWL21A20NowCfg.blnTeihuku(i)) = True _
                OrElse (udtWL21A20NowCfg.strTelNumbSMS(i) <> "" And udtWL21A20NowCfg.blnTeihukuSMS(i)) Then
                tmpByte = CByte(tmpByte Or 16)
                Exit For
            End If
        Next


        tmpEEPWD(2) = tmpByte

        '[3]設定モード
        '	||||||||_	1台目			０：SMS設定　　１：アナログ設定モード
        '	|||||||_	2台目
        '	||||||_	3台目
        '	|||||_	4台目
        '	||||_	5台目
        '	|||_	6台目
        '	||_	7台目
        '	|_	8台目

        tmpEEPWD(3) = 0
        ' Byte 3 sets bit i-1 for each device whose intSettenType equals HUHUKU_ANALOG; any other
        ' value leaves that bit 0.
        tmpByte = 1
        For i = 1 To 8
            If udtWL21A20NowCfg.intSettenType(i) = mdlWL100FileIO.SETTING_TYPE.HUHUKU_ANALOG Then tmpEEPWD(3) = tmpEEPWD(3) Or tmpByte
            tmpByte = tmpByte << 1
        Next

        '[4]SMS定期通報時刻
        tmpEEPWD(4) = CByte(udtWL21A20NowCfg.intSMSTeikiJikan)

        '====================================================================================
        '[5-20]　各信号の通報時間　(2bytes×8CH) 各２byteBIN
        ' 　　		秒数×１０表記
        '====================================================================================
        For i = 0 To 7
            ' Integer division by 10 undoes the scaling in EEPtoIntSet and drops any remainder:
            ' 3005 becomes 300, sent as &H01, &H2C. At G_MAX_NUD the quotient is 60000, whose high
            ' byte 234 fits CByte.
            tmpTime = udtWL21A20NowCfg.lngChatTime(i + 1) \ 10
            ' High byte first: channel i+1 uses 5+2i and 6+2i, so channel 1 is at 5-6 and channel
            ' 8 at 19-20.
            tmpEEPWD(5 + (2 * i)) = CByte(tmpTime \ 256)
            tmpEEPWD(5 + (2 * i) + 1) = CByte(tmpTime Mod 256)
        Next

        '[21:22]　停電復旧　　　2BYTE
        ' 　　	秒数×１０表記
        tmpTime = udtWL21A20NowCfg.lngPowerCutTime \ 10
        ' Same split for the power-cut time at 21-22; 300000 gives 30000, whose high byte is 117.
        tmpEEPWD(21) = CByte(tmpTime \ 256)
        tmpEEPWD(22) = CByte(tmpTime Mod 256)

        '[23]  検出CH IN1
        mask = 1
        ' Each mask byte from 23 on is cleared before the OR, so only bits 0-5 (CH1-CH6) can be
        ' set and bits 6 and 7 stay 0.
        tmpEEPWD(23) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN1(i) = True Then tmpEEPWD(23) = tmpEEPWD(23) Or mask
            mask = mask << 1
        Next
        '[24]  検出CH IN2
        mask = 1
        tmpEEPWD(24) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN2(i) = True Then tmpEEPWD(24) = tmpEEPWD(24) Or mask
            mask = mask << 1
        Next

        '[25]  検出CH IN3
        mask = 1
        tmpEEPWD(25) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN3(i) = True Then tmpEEPWD(25) = tmpEEPWD(25) Or mask
            mask = mask << 1
        Next

        '[26]  検出CH IN4
        mask = 1
        tmpEEPWD(26) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN4(i) = True Then tmpEEPWD(26) = tmpEEPWD(26) Or mask
            mask = mask << 1
        Next

        '[27]  検出CH IN5
        mask = 1
        tmpEEPWD(27) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN5(i) = True Then tmpEEPWD(27) = tmpEEPWD(27) Or mask
            mask = mask << 1
        Next

        '[28]  検出CH IN6
        mask = 1
        tmpEEPWD(28) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN6(i) = True Then tmpEEPWD(28) = tmpEEPWD(28) Or mask
            mask = mask << 1
        Next

        '[29]  検出CH IN7
        mask = 1
        tmpEEPWD(29) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN7(i) = True Then tmpEEPWD(29) = tmpEEPWD(29) Or mask
            mask = mask << 1
        Next

        '[30]  検出CH IN8
        mask = 1
        tmpEEPWD(30) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnIN8(i) = True Then tmpEEPWD(30) = tmpEEPWD(30) Or mask
            mask = mask << 1
        Next

        '[31]  全解除
        mask = 1
        tmpEEPWD(31) = 0
        For i = 1 To 6
            ' Bytes 31 (all-release) and 32 (restore) carry the per-channel flags that bit 5 of
            ' byte 1 and bit 4 of byte 2 only summarise.
            If udtWL21A20NowCfg.blnZenkaijo(i) = True Then tmpEEPWD(31) = tmpEEPWD(31) Or mask
            mask = mask << 1
        Next

        '[32]  復旧
        mask = 1
        tmpEEPWD(32) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnTeihuku(i) = True Then tmpEEPWD(32) = tmpEEPWD(32) Or mask
            mask = mask << 1
        Next

        '[33]  検出CHSMS1
        mask = 1
        tmpEEPWD(33) = 0
        For i = 1 To 6
            ' Bytes 33-40 are the SMS channel masks for inputs 1-8, in the same bit order as the
            ' voice masks.
            If udtWL21A20NowCfg.blnINSMS1(i) = True Then tmpEEPWD(33) = tmpEEPWD(33) Or mask
            mask = mask << 1
        Next

        '[34]  検出CHSMS2
        mask = 1
        tmpEEPWD(34) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS2(i) = True Then tmpEEPWD(34) = tmpEEPWD(34) Or mask
            mask = mask << 1
        Next

        '[35]  検出CHSMS3
        mask = 1
        tmpEEPWD(35) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS3(i) = True Then tmpEEPWD(35) = tmpEEPWD(35) Or mask
            mask = mask << 1
        Next

        '[36]  検出CHSMS4
        mask = 1
        tmpEEPWD(36) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS4(i) = True Then tmpEEPWD(36) = tmpEEPWD(36) Or mask
            mask = mask << 1
        Next

        '[37]  検出CHSMS5
        mask = 1
        tmpEEPWD(37) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS5(i) = True Then tmpEEPWD(37) = tmpEEPWD(37) Or mask
            mask = mask << 1
        Next

        '[38]  検出CHSMS6
        mask = 1
        tmpEEPWD(38) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS6(i) = True Then tmpEEPWD(38) = tmpEEPWD(38) Or mask
            mask = mask << 1
        Next

        '[39]  検出CHSMS7
        mask = 1
        tmpEEPWD(39) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS7(i) = True Then tmpEEPWD(39) = tmpEEPWD(39) Or mask
            mask = mask << 1
        Next

        '[40]  検出CHSMS8
        mask = 1
        tmpEEPWD(40) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnINSMS8(i) = True Then tmpEEPWD(40) = tmpEEPWD(40) Or mask
            mask = mask << 1
        Next

        '[41]	復旧SMS
        'CH6	CH5	CH4	CH3	CH2	CH1
        mask = 1
        tmpEEPWD(41) = 0
        For i = 1 To 6
            ' Bytes 41 and 42 hold the SMS restore and periodic SMS channel masks.
            If udtWL21A20NowCfg.blnTeihukuSMS(i) = True Then tmpEEPWD(41) = tmpEEPWD(41) Or mask
            mask = mask << 1
        Next

        ' [42]　定期SMS
        '	　　　	CH6	CH5	CH4	CH3	CH2	CH1
        mask = 1
        tmpEEPWD(42) = 0
        For i = 1 To 6
            If udtWL21A20NowCfg.blnTeikiSMS(i) = True Then tmpEEPWD(42) = tmpEEPWD(42) Or mask
            mask = mask << 1
        Next

        '====================================================================================
        ' [43-114]音声通報先	(12bytes×6)
        '====================================================================================
        Dim lngWakuNum As Integer
        Dim bytWork() As Byte

        ' 12バイトでループ
        lngWakuNum = 12
        ' Voice destinations are six 12-byte blocks from 43 to 114. bytWork is sized to 12 because
        ' TeltoB writes indexes 0-11.
        For i = 0 To 5
            ReDim bytWork(lngWakuNum - 1)
            Call TeltoB(bytWork, udtWL21A20NowCfg.strTelNumb(i + 1))

            For j = 0 To lngWakuNum - 1
                tmpEEPWD(43 + (lngWakuNum * i) + j) = bytWork(j)
            Next j
        Next i

        'SMS通報手順
        lngWakuNum = 10
        ' SMS procedure at 115-124, 10 bytes.
        ReDim bytWork(lngWakuNum - 1)
        Call TejyuntoB(bytWork, udtWL21A20NowCfg.strSMSTuuhouTejyun)
        For i = 0 To lngWakuNum - 1
            tmpEEPWD(114 + 1 + i) = bytWork(i)
        Next i

        'SMSセンター番号
        lngWakuNum = 12
        ' SMS center number at 125-136.
        ReDim bytWork(lngWakuNum - 1)
        Call CentorNumtoB(bytWork, udtWL21A20NowCfg.strSMSCentorNum)
        For i = 0 To lngWakuNum - 1
            tmpEEPWD(124 + 1 + i) = bytWork(i)
        Next i

        'SMS通報先 12バイトでループ
        lngWakuNum = 12
        ' SMS destinations at 137-208, six 12-byte blocks.
        For i = 0 To 5
            ReDim bytWork(lngWakuNum - 1)
            Call TeltoB(bytWork, udtWL21A20NowCfg.strTelNumbSMS(i + 1))

            For j = 0 To lngWakuNum - 1
                tmpEEPWD(136 + 1 + (lngWakuNum * i) + j) = bytWork(j)
            Next j
        Next i

        'メール通報手順
        lngWakuNum = 10
        ' Mail procedure at 209-218.
        ReDim bytWork(lngWakuNum - 1)
        Call TejyuntoB(bytWork, udtWL21A20NowCfg.strMailTuuhouTejyun)
        For i = 0 To lngWakuNum - 1
            tmpEEPWD(208 + 1 + i) = bytWork(i)
        Next i

        'SMS、メールセンター番号
        lngWakuNum = 12
        ' Mail center number at 219-230.
        ReDim bytWork(lngWakuNum - 1)
        Call CentorNumtoB(bytWork, udtWL21A20NowCfg.strMailCentorNum)
        For i = 0 To lngWakuNum - 1
            tmpEEPWD(218 + 1 + i) = bytWork(i)
        Next i

        'SMS、メールシステム識別コード
        lngWakuNum = 3
        ReDim bytWork(lngWakuNum - 1)
        ' The returned array replaces the one just allocated. The copy below reads indexes 0-2, so
        ' the result must hold at least three bytes or an IndexOutOfRangeException is raised.
        bytWork = mdlFreeword.ChgCodeToFreeword(udtWL21A20NowCfg.strMailSikibetuCode)
        For i = 0 To lngWakuNum - 1
            ' Slots 231-233 are the last three of tmpEEPWD, so the image ends at the count of 233
            ' stored at index 0.
            tmpEEPWD(230 + 1 + i) = bytWork(i)
        Next i

    End Sub


End Module

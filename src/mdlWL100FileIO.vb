' Keeps the configuration of a WL21A20 unit (model code 7 or 8) in module-level structures, loads
' it from and saves it to INI-style files through Cls_Ini, and checks it before use.
' ReadConfigFile fills a fresh WL21A20_CFG with defaults from ResetWL21A20Cfg, overlays the file's
' values and publishes the result as udtWL21A20NowCfg. The editing code changes NowCfg.
' UpdateWlCfg compares NowCfg with udtWL21A20OldCfg, and the Chk functions return codes or labels
' for incomplete or conflicting settings. SaveConfigFile backs up any existing file and writes
' NowCfg back. The remaining helpers convert dial text to packed nibbles and back, and procedure
' strings made of "D" code pairs to token lists and back.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Module mdlWL100FileIO

    'ini file parameter
    Private Const MODULE_NAME As String = "mdlWL100FileIO."

    '=================================================================================================================================
    'モジュールレベル定数宣言
    '=================================================================================================================================
    '機種定数
    Public Const WL21A20A As Short = 7
    ''' <summary>
    ''' WL21A20A (7) and this code (8) are the only model values for which ReadConfigFile,
    ''' SaveConfigFile and the main part of UpdateWlCfg do any work. G_intEditWlType and the
    ''' intWlType field are compared against both.
    ''' </summary>
    Public Const WL21A20D As Short = 8

    ''' <summary>
    ''' ResetWL21A20Cfg writes A_SETTEN (0) into every contact-type slot. B_SETTEN (1) is the other
    ''' value a slot can hold.
    ''' </summary>
    Public Const A_SETTEN As Short = 0
    Public Const B_SETTEN As Short = 1

    'メッセージ種別定数
    Public Const NONE_MSG As Short = 0
    Public Const VOICE_MSG As Short = 1
    Public Const STRING_MSG As Short = 2
    Public Const FREE_MSG As Short = 3
    Public Const WLKANSHI_MSG As Short = 4

    ' ダイヤル種別定数
    Public Const AUTO_DETECT As Short = 0
    ''' <summary>
    ''' ResetWL21A20Cfg makes TONE_DIAL the default. Only PULSE_DIAL makes ChkDialSetting look at
    ''' the numbers at all.
    ''' </summary>
    Public Const TONE_DIAL As Short = 1
    Public Const PULSE_DIAL As Short = 2

    ''' <summary>
    ''' Values of the settings that mdlComm packs into the EEPROM image: intDialType (akrd51 auto,
    ''' akrd55 push, akrd65Or60 dial), intOnseiEnd and intSettenType.
    ''' </summary>
    Public Enum SETTING_TYPE
        akrd51 = 0
        akrd55 = 1
        akrd65Or60 = 2
        OnseiNasi = 0
        OnseiAri = 1
        HUHUKU_ANALOG = 1
    End Enum

    Public Const MSG_MAX_STRLEN As Short = 16

    Public Const TEL_FIO_MAXLEN As Short = 14
    Public Const SHIKIBETU_FIO_MAXLEN As Short = 6
    Public Const MSG_FIO_MAXLEN As Short = 24

    Public Const HEAD110_FIO_MAXLEN As Short = 8
    Public Const TEL110_FIO_MAXLEN As Short = 24
    Public Const MSG110_FIO_MAXLEN As Short = 50
    ''' <summary>
    ''' Upper bound of intSettenType and lngChatTime. It also sets the layout of strSettenInputMsg:
    ''' slots 1 to 8 are the inputs, SETTEN_MAX_NUM + 1 (9) is power cut and + 2 (10) is the regular
    ''' report, as ChkSMSMess2 maps them.
    ''' </summary>
    Public Const SETTEN_MAX_NUM As Short = 8
    Public Const WLA_TEL_MAXNUM As Short = 2
    Public Const WLD_TEL_MAXNUM As Short = 6
    Public Const SETTEN110_MAX_NUM As Short = 8
    ''' <summary>
    ''' Upper bound of every per-target array. Index t (1 to 6) is target number t, and index 0 is
    ''' left unused by all loops in this module except ChkSMSMess2's message loop.
    ''' </summary>
    Public Const WL21A20_TEL_MAXNUM As Short = 6
    Public Const MSG110_MAX_NUM As Integer = 12

    Public Const TEL_TXD_MAXLEN As Short = 11
    Public Const SHIKIBETU_TXD_MAXLEN As Short = 6
    Public Const MSG_TXD_MAXLEN As Short = 24
    Public Const ALL_TXD_LEN As Short = 64

    Public Const SYOZAITI_INFO_MAX As Short = 25
    Public Const HASSEI_HD_MAX As Short = 8
    Public Const KAJO_HD_MAX As Short = 8
    ''' <summary>
    ''' ChkSMS rejects an intSMSTeikiJikan outside 0 to 240 with code -2.
    ''' </summary>
    Public Const TEIKI_HOUR_MAX As Short = 240
    Public Const TEIKI_DAY_MAX As Short = 28
    Public Const TEIKI_TIME_MAX As Short = 23

    Public Const TX_EOF_CD As Short = &HFE
    Public Const RX_EOF_CD As Short = &HFE
    Public Const TERMINATE_CODE As Short = &HD


    '=================================================================================================================================
    'モジュールレベル変数宣言
    '=================================================================================================================================
    Public G_intEditWlType As Short
    Public G_strEditFileName As String

    '   設定ファイルの項目名
    Public Const GSTR_SECTION_NAME As String = "設定"
    Public Const GSTR_WLTYPE As String = "White Lock の機種"
    Public Const GSTR_ALLOFFCALL As String = "全解除呼出"
    Public Const GSTR_ONEOFFCALL As String = "SMS個別解除呼出"
    Public Const GSTR_BLACKOUTCALL As String = "停電通報"
    Public Const GSTR_SETTENTYPE As String = "接点入力タイプ"
    Public Const GSTR_DIALTYPE As String = "ダイヤル種別"
    Public Const GSTR_TELHEAD As String = "電話番号先頭付加"
    ''' <summary>
    ''' Indexed settings are stored under this text with the slot number appended; slot 3, for
    ''' example, uses the key 電話番号3. Every per-slot key written by SaveConfigFile and read by
    ''' ReadConfigFile follows the same pattern.
    ''' </summary>
    Public Const GSTR_TELNUMB As String = "電話番号"
    Public Const GSTR_KIDOU60SEC As String = "起動時に６０秒間外部信号を無視する"
    Public Const GSTR_SMSKOBETUKAIJO As String = "SMS個別解除通報する"
    Public Const GSTR_SMSTEIKIJIKAN As String = "SMS定期通報"
    Public Const GSTR_SMSTUUHOUTEJYUN As String = "SMS通報手順"
    Public Const GSTR_SMSCENTORNUM As String = "SMSセンター番号"
    Public Const GSTR_MAILSIYOU As String = "メール送信システム使用する"
    Public Const GSTR_MAILSIKIBETUCODE As String = "メール送信システム識別コード"
    Public Const GSTR_MAILKOBETUKAIJO As String = "メール送信システム個別解除通報する"
    Public Const GSTR_MAILZENKAIJO As String = "メール送信システム全解除通報する"
    Public Const GSTR_MAILTUUHOUTEJYUN As String = "メール送信システム通報手順"
    Public Const GSTR_MAILCENTORNUM As String = "メール送信システムセンター番号"
    Public Const GSTR_TELNUMB_SMS As String = "電話番号(SMS)"
    Public Const GSTR_SYOZAITI As String = "所在地情報"
    Public Const GSTR_KEIHOUONHD As String = "警報発生ヘッダ"
    Public Const GSTR_KEIHOUOFFHD As String = "警報解除ヘッダ"
    Public Const GSTR_SETTENINPUTMSG As String = "接点メッセージ"
    Public Const GSTR_CHATTIME As String = "警報入力の遅延"
    Public Const GSTR_POWERCUTTIME As String = "停電・復電判定時間"
    Public Const GSTR_REGULARMAIL As String = "定期通報"
    Public Const GSTR_AUTHNUMB As String = "認証用電話番号"
    Public Const GSTR_CENTER_INFO_A_SECTION As String = "センター情報Ａ"
    Public Const GSTR_CENTER_INFO_D_SECTION As String = "センター情報Ｄ"
    Public Const GSTR_CENTER_NOTES_SECTION As String = "センター説明"
    Public Const GSTR_ANSWER_INFO_A_SECTION As String = "留守番情報Ａ"
    Public Const GSTR_ANSWER_INFO_D_SECTION As String = "留守番情報Ｄ"
    Public Const GSTR_ANSWER_NOTES_A_SECTION As String = "留守番説明Ａ"
    Public Const GSTR_ANSWER_NOTES_D_SECTION As String = "留守番説明Ｄ"
    Public Const GSTR_CORP_INFO_SECTION As String = "会社情報"
    Public Const GSTR_TEL_NUMBER_SECTION As String = "電話番号情報"
    Public Const GSTR_MOJI_LIMIT_SECTION As String = "文字数制限"
    Public Const GSTR_FREE_MESSAGE_SECTION As String = "フリーメッセージコード"
    Public Const GSTR_EXFREE_MESSAGE_SECTION As String = "拡張フリーメッセージコード"
    Public Const GSTR_PROCESS_STRING_A_SECTION As String = "手順文字列Ａ"
    Public Const GSTR_PROCESS_STRING_D_SECTION As String = "手順文字列Ｄ"
    Public Const GSTR_FREETEL_COMMAND As String = "タダ電通報"
    Public Const GSTR_TONEMODEM_COMMAND As String = "トーンモデム"
    Public Const GSTR_IGNORE_NUMBER_SECTION As String = "登録不可番号"
    Public Const GSTR_SITEIBI As String = "定期通報指定日"
    Public Const GSTR_SITEIJI As String = "定期通報指定時間"
    Public Const GSTR_ONSEITUUHOU_END As String = "音声通報終了条件"
    Public Const GSTR_JIDOU_TYAKUSIN As String = "自動着信条件"
    Public Const GSTR_IN1 As String = "入力1の音声通報先"
    Public Const GSTR_IN2 As String = "入力2の音声通報先"
    Public Const GSTR_IN3 As String = "入力3の音声通報先"
    Public Const GSTR_IN4 As String = "入力4の音声通報先"
    Public Const GSTR_IN5 As String = "入力5の音声通報先"
    Public Const GSTR_IN6 As String = "入力6の音声通報先"
    Public Const GSTR_IN7 As String = "入力7の音声通報先"
    Public Const GSTR_IN8 As String = "入力8の音声通報先"
    Public Const GSTR_ZENKAIJO As String = "全解除の音声通報先"
    Public Const GSTR_TEIHUKU As String = "停電・復電の音声通報先"
    Public Const GSTR_INSMS1 As String = "入力1のSMS通報先"
    Public Const GSTR_INSMS2 As String = "入力2のSMS通報先"
    Public Const GSTR_INSMS3 As String = "入力3のSMS通報先"
    Public Const GSTR_INSMS4 As String = "入力4のSMS通報先"
    Public Const GSTR_INSMS5 As String = "入力5のSMS通報先"
    Public Const GSTR_INSMS6 As String = "入力6のSMS通報先"
    Public Const GSTR_INSMS7 As String = "入力7のSMS通報先"
    Public Const GSTR_INSMS8 As String = "入力8のSMS通報先"
    Public Const GSTR_TEIKI_SMS As String = "定期通報のSMS通報先"
    Public Const GSTR_TEIHUKU_SMS As String = "停電・復電のSMS通報先"
    ''' <summary>
    ''' Section inside the application's own .CFG file (GetIniFileName) used by the COM port
    ''' helpers. It is kept apart from GSTR_SECTION_NAME, which the edited configuration files use.
    ''' </summary>
    Public Const GSTR_APP_SECTION As String = "WL21A20設定"
    Public Const GSTR_COM_AUTO As String = "COM自動"
    Public Const GSTR_COM_PORT_NO As String = "COMポート"
    Public Const GSTR_IGNORE_ERRORS As String = "IgnoreErrors"

    ''' <summary>
    ''' GetMailCenterIndex searches G_slstCenterList and GetAnswerIndex searches G_slstAnswerList by
    ''' stored object. Both lists must be assigned before those functions run, because they read
    ''' .Count directly.
    ''' </summary>
    Public G_slstCenterNotes As CStringList
    Public G_slstCenterList As CStringList
    Public G_slstAnswerNotes As CStringList
    Public G_slstAnswerList As CStringList
    Public G_slstIgnoreList As CStringList

    ''' <summary>
    ''' DIAL_BUFSIZE (12) is also the spacing between the EEADR_DIALNO offsets below: 7 + 12 = 19,
    ''' 19 + 12 = 31, and so on.
    ''' </summary>
    Public Const DIAL_BUFSIZE As Short = 12

    ''' <summary>
    ''' Byte offsets into a 94-byte image. Each constant is the previous offset plus the size of the
    ''' field before it, so inserting a field means shifting every later offset.
    ''' </summary>
    Public Const EEADR_SYSTEMDAT0 As Short = 0
    Public Const EEADR_SYSTEMDAT1 As Integer = 1
    Public Const EEADR_SYSTEMDAT2 As Integer = 2
    Public Const EEADR_SYSTEMDAT3 As Integer = 3
    Public Const EEADR_SYSTEMDAT4 As Integer = 4
    Public Const EEADR_SETTEN As Integer = 5
    Public Const EEADR_MUSTCALL As Integer = 6
    ''' <summary>
    ''' Six 12-byte dial slots occupy offsets 7 through 78. The last one starts at 67, and 67 + 12 =
    ''' 79, where EEADR_MSGTRANSWAIT begins.
    ''' </summary>
    Public Const EEADR_DIALNO0 As Integer = 7
    Public Const EEADR_DIALNO1 As Integer = 19
    Public Const EEADR_DIALNO2 As Integer = 31
    Public Const EEADR_DIALNO3 As Integer = 43
    Public Const EEADR_DIALNO4 As Integer = 55
    Public Const EEADR_DIALNO5 As Integer = 67
    Public Const EEADR_MSGTRANSWAIT As Integer = 79
    Public Const EEADR_MAXABORTWAIT As Integer = 80
    Public Const EEADR_MAXCALLWAIT As Integer = 81
    ''' <summary>
    ''' Chat times and the power-cut time take two bytes each (82, 84, 86, 88, 90). The redial count
    ''' (92) and the regular time (93) take one byte each, which puts EEADR_END at 94.
    ''' </summary>
    Public Const EEADR_CHATTIME1 As Integer = 82
    Public Const EEADR_CHATTIME2 As Integer = 84
    Public Const EEADR_CHATTIME3 As Integer = 86
    Public Const EEADR_CHATTIME4 As Integer = 88
    Public Const EEADR_POWERCUTTIME As Integer = 90
    Public Const EEADR_REDIALCOUNT As Integer = 92
    Public Const EEADR_REGULARTIME As Integer = 93
    Public Const EEADR_END As Integer = 94

    ''' <summary>
    ''' SaveConfigFile puts the literal 2, equal to FO_COPY, into wFunc. The FOF_ flags are bit
    ''' values that fFlags could combine, but SaveConfigFile passes 0.
    ''' </summary>
    Private Const FO_COPY As Short = 2
    Private Const FO_DELETE As Short = 3
    Private Const FO_MOVE As Short = 1
    Private Const FO_RENAME As Short = 4
    Private Const FOF_ALLOWUNDO As Short = 64
    Private Const FOF_CONFIRMMOUSE As Short = 2
    Private Const FOF_FILESONLY As Short = 128
    Private Const FOF_MULTIDESTFILES As Short = 1
    Private Const FOF_NOCONFIRMATION As Short = 16
    Private Const FOF_NOCONFIRMMKDIR As Short = 512
    Private Const FOF_RENAMEONCOLLISION As Short = 8
    Private Const FOF_SILENT As Short = 4
    Private Const FOF_SIMPLEPROGRESS As Short = 256
    Private Const FOF_WANTMAPPINGHANDLE As Short = 32

    ''' <summary>
    ''' Mirrors the Win32 SHFILEOPSTRUCT in field order. The IntPtr members let the caller pass
    ''' unmanaged ANSI strings it allocated itself and must free after the call.
    ''' </summary>
    Private Structure SHFILEOPSTRUCT
        Public hWnd As IntPtr
        Public wFunc As Integer
        Public pFrom As IntPtr
        Public pTo As IntPtr
        Public fFlags As Integer
        ''' <summary>
        ''' BOOL in the native structure is four bytes. UnmanagedType.Bool keeps the marshalled
        ''' layout the same size as the native one.
        ''' </summary>
        <MarshalAs(UnmanagedType.Bool)> Public fAnyOperationsAborted As Boolean
        Public hNameMappings As IntPtr
        Public lpszProgressTitle As IntPtr
    End Structure

    ''' <summary>
    ''' A Declare statement without Ansi or Unicode marshals as ANSI. That matches the
    ''' StringToCoTaskMemAnsi buffers SaveConfigFile places in pFrom, pTo and lpszProgressTitle.
    ''' </summary>
    Private Declare Function SHFileOperation Lib "shell32.dll" (ByRef lpFileOp As SHFILEOPSTRUCT) As Integer

    ''' <summary>
    ''' One complete device configuration. Each VBFixedArray(n) field describes an array with bounds
    ''' 0 to n, but the arrays stay Nothing until Initialize runs. Every loop in the module except
    ''' ChkSMSMess2's runs from 1, so slot 0 carries no setting.
    ''' </summary>
    Public Structure WL21A20_CFG

        Public intWlType As Short
        Public blnAllOffCall As Boolean
        Public blnOneOffCall As Boolean
        Public blnBlackOutCall As Boolean
        Public blnRegularMail As Boolean
        ''' <summary>
        ''' Contact type per input, 1 to 8, holding A_SETTEN or B_SETTEN.
        ''' </summary>
        <VBFixedArray(SETTEN_MAX_NUM)> Public intSettenType() As Short
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public strTelNumb() As String
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public strTelNumbSMS() As String
        <VBFixedArray(SETTEN_MAX_NUM)> Public lngChatTime() As Integer
        Public lngPowerCutTime As Integer
        Public strSyozaiti As String
        Public strKeihouOnHd As String
        Public strKeihouOffHd As String
        ''' <summary>
        ''' Message text per slot with bounds 0 to 12. ReadConfigFile and UpdateWlCfg cover slots 1
        ''' to 12, SaveConfigFile writes only slots 1 to 10, and ResetWL21A20Cfg sets only slots 1
        ''' to 10.
        ''' </summary>
        <VBFixedArray(SETTEN110_MAX_NUM + 4)> Public strSettenInputMsg() As String
        Public intOnseiEnd As Short
        Public intDialType As Short

        Public blnKidou60Sec As Boolean
        Public blnSMSKobetuKaijo As Boolean
        Public intSMSTeikiJikan As Short
        Public strSMSTuuhouTejyun As String
        Public strSMSCentorNum As String

        Public blnMailSiyou As Boolean
        Public strMailSikibetuCode As String
        Public blnMailKobetuKaijo As Boolean
        Public blnMailZenKaijo As Boolean
        Public strMailTuuhouTejyun As String
        Public strMailCentorNum As String

        ''' <summary>
        ''' blnINk(t) is True when voice target t is to be called for contact input k. The arrays
        ''' are indexed by target, not by input, which is why ChkTuuhoChk reads slot t of all ten
        ''' voice arrays.
        ''' </summary>
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN1() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN2() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN3() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN4() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN5() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN6() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN7() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnIN8() As Boolean

        ''' <summary>
        ''' Per voice target, whether it is called on all-off and on power cut or restore.
        ''' MakeZenkaiTeidenTeiki derives blnAllOffCall and blnBlackOutCall from these.
        ''' </summary>
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnZenkaijo() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnTeihuku() As Boolean

        ''' <summary>
        ''' The SMS counterparts, indexed by SMS target number (strTelNumbSMS), not by voice target.
        ''' </summary>
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS1() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS2() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS3() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS4() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS5() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS6() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS7() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnINSMS8() As Boolean

        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnTeikiSMS() As Boolean
        <VBFixedArray(WL21A20_TEL_MAXNUM)> Public blnTeihukuSMS() As Boolean

        ''' <summary>
        ''' Must run before any other routine touches a configuration, since every array member is
        ''' Nothing until then. ReDim without Preserve also discards existing contents, so calling
        ''' it on a loaded configuration empties it.
        ''' </summary>
        Public Sub Initialize()
            ReDim Me.intSettenType(SETTEN_MAX_NUM)
            ReDim Me.strTelNumb(WL21A20_TEL_MAXNUM)
            ReDim Me.strTelNumbSMS(WL21A20_TEL_MAXNUM)
            ReDim Me.lngChatTime(SETTEN_MAX_NUM)
            ReDim Me.strSettenInputMsg(SETTEN110_MAX_NUM + 4)
            ReDim Me.blnIN1(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN2(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN3(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN4(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN5(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN6(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN7(WL21A20_TEL_MAXNUM)
            ReDim Me.blnIN8(WL21A20_TEL_MAXNUM)
            ReDim Me.blnZenkaijo(WL21A20_TEL_MAXNUM)
            ReDim Me.blnTeihuku(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS1(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS2(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS3(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS4(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS5(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS6(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS7(WL21A20_TEL_MAXNUM)
            ReDim Me.blnINSMS8(WL21A20_TEL_MAXNUM)
            ReDim Me.blnTeikiSMS(WL21A20_TEL_MAXNUM)
            ReDim Me.blnTeihukuSMS(WL21A20_TEL_MAXNUM)
        End Sub

    End Structure

    ''' <summary>
    ''' udtWL21A20NowCfg is the configuration that is read, edited, validated and saved.
    ''' udtWL21A20OldCfg is the baseline that UpdateWlCfg compares against. None of the shown
    ''' routines calls Initialize on these three module-level structures.
    ''' </summary>
    Public udtWL21A20OldCfg As WL21A20_CFG
    Public udtWL21A20NowCfg As WL21A20_CFG
    Public udtWL21A20BackCfg As WL21A20_CFG

    '=================================================================================================================================
    '   モジュールレベルプロシージャ
    '=================================================================================================================================
    Public Function WL21A20CfgCopy(ByRef src As WL21A20_CFG, ByRef des As WL21A20_CFG) As Boolean

        ' Copies field by field. A plain structure assignment would share the array members,
        ' because arrays are reference types, so each array is cloned to give des its own copy.
        ' Both src arrays and the Clone calls need src to be initialized: Clone on a Nothing array
        ' raises NullReferenceException.
        des.intWlType = src.intWlType
        des.blnAllOffCall = src.blnAllOffCall
        des.blnOneOffCall = src.blnOneOffCall
        des.blnBlackOutCall = src.blnBlackOutCall
        des.blnRegularMail = src.blnRegularMail
        des.intSettenType = CType(src.intSettenType.Clone(), Short())
        des.strTelNumb = CType(src.strTelNumb.Clone(), String())
        des.strTelNumbSMS = CType(src.strTelNumbSMS.Clone(), String())
        des.lngChatTime = CType(src.lngChatTime.Clone(), Integer())
        des.lngPowerCutTime = src.lngPowerCutTime
        des.strSyozaiti = src.strSyozaiti
        des.strKeihouOnHd = src.strKeihouOnHd
        des.strKeihouOffHd = src.strKeihouOffHd
        des.strSettenInputMsg = CType(src.strSettenInputMsg.Clone(), String())
        des.intOnseiEnd = src.intOnseiEnd
        des.blnIN1 = CType(src.blnIN1.Clone(), Boolean())
        des.blnIN2 = CType(src.blnIN2.Clone(), Boolean())
        des.blnIN3 = CType(src.blnIN3.Clone(), Boolean())
        des.blnIN4 = CType(src.blnIN4.Clone(), Boolean())
        des.blnIN5 = CType(src.blnIN5.Clone(), Boolean())
        des.blnIN6 = CType(src.blnIN6.Clone(), Boolean())
        des.blnIN7 = CType(src.blnIN7.Clone(), Boolean())
        des.blnIN8 = CType(src.blnIN8.Clone(), Boolean())
        des.blnZenkaijo = CType(src.blnZenkaijo.Clone(), Boolean())
        des.blnTeihuku = CType(src.blnTeihuku.Clone(), Boolean())
        des.blnINSMS1 = CType(src.blnINSMS1.Clone(), Boolean())
        des.blnINSMS2 = CType(src.blnINSMS2.Clone(), Boolean())
        des.blnINSMS3 = CType(src.blnINSMS3.Clone(), Boolean())
        des.blnINSMS4 = CType(src.blnINSMS4.Clone(), Boolean())
        des.blnINSMS5 = CType(src.blnINSMS5.Clone(), Boolean())
        des.blnINSMS6 = CType(src.blnINSMS6.Clone(), Boolean())
        des.blnINSMS7 = CType(src.blnINSMS7.Clone(), Boolean())
        des.blnINSMS8 = CType(src.blnINSMS8.Clone(), Boolean())
        des.blnTeikiSMS = CType(src.blnTeikiSMS.Clone(), Boolean())
        des.blnTeihukuSMS = CType(src.blnTeihukuSMS.Clone(), Boolean())
        des.intDialType = src.intDialType

        des.blnKidou60Sec = src.blnKidou60Sec
        des.blnSMSKobetuKaijo = src.blnSMSKobetuKaijo
        des.intSMSTeikiJikan = src.intSMSTeikiJikan
        des.strSMSTuuhouTejyun = src.strSMSTuuhouTejyun
        des.strSMSCentorNum = src.strSMSCentorNum

        des.blnMailSiyou = src.blnMailSiyou
        des.strMailSikibetuCode = src.strMailSikibetuCode
        des.blnMailKobetuKaijo = src.blnMailKobetuKaijo
        des.blnMailZenKaijo = src.blnMailZenKaijo
        des.strMailTuuhouTejyun = src.strMailTuuhouTejyun
        des.strMailCentorNum = src.strMailCentorNum
    End Function

    ''' <summary>
    ''' Accepts 100 through 199. For example, 100 and 199 give True, while 99 and 200 give False.
    ''' </summary>
    Public Function CheckVersionNumber(ByRef lngVer As Integer) As Boolean
        If lngVer >= 100 And lngVer < 200 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Needs the first three characters to be digits. For "123" it sets G_strTipVersion to "1.23"
    ''' and returns 123. For "1a3" or a string shorter than three characters, it returns 0 and
    ''' leaves G_strTipVersion as it was.
    ''' </summary>
    Public Function SetTipVersion(ByRef S As String) As Integer
        Dim lngRtn As Integer = 0
        Dim Ver1 As Boolean

        Ver1 = IsDigit(Mid(S, 1, 1))

        If Ver1 And IsDigit(Mid(S, 2, 1)) And IsDigit(Mid(S, 3, 1)) Then
            ' Mid(S, 2) takes the whole rest of the string, so "12345" gives "1.2345" here, while
            ' the return value still uses only the first three characters (123).
            G_strTipVersion = Mid(S, 1, 1) & "." & Mid(S, 2)
            lngRtn = CInt(Val(Mid(S, 1, 3)))
        End If

        SetTipVersion = lngRtn
    End Function

    Public G_strTipVersion As String


    '*********************************************************************************
    '   機能    : 設定の変更があるか調べる
    '
    '   返り値  : True  / False
    '
    '   機能説明: 
    '   備考    :
    '*********************************************************************************
    Public Function UpdateWlCfg() As Boolean
        ' UpdateFlg starts False and is only ever set to True, so the result is True if any
        ' compared field differs between NowCfg and OldCfg. Both configurations must be
        ' initialized, because every array is indexed up to the NowCfg array's upper bound.
        Dim UpdateFlg As Boolean
        Dim T As Short

        If G_intEditWlType = WL21A20A Or G_intEditWlType = WL21A20D Then
            '全解除通報呼出チェック
            If udtWL21A20NowCfg.blnAllOffCall <> udtWL21A20OldCfg.blnAllOffCall Then
                UpdateFlg = True
            End If
            'SMS個別解除通報呼出チェック
            If udtWL21A20NowCfg.blnOneOffCall <> udtWL21A20OldCfg.blnOneOffCall Then
                UpdateFlg = True
            End If
            '停電通報呼出チェック
            If udtWL21A20NowCfg.blnBlackOutCall <> udtWL21A20OldCfg.blnBlackOutCall Then
                UpdateFlg = True
            End If
            'SMS定期通報チェック
            If udtWL21A20NowCfg.blnRegularMail <> udtWL21A20OldCfg.blnRegularMail Then
                UpdateFlg = True
            End If

            '接点入力タイプ
            For T = 1 To UBound(udtWL21A20NowCfg.intSettenType)
                If udtWL21A20NowCfg.intSettenType(T) <> udtWL21A20OldCfg.intSettenType(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            '電話番号チェック
            For T = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
                If udtWL21A20NowCfg.strTelNumb(T) <> udtWL21A20OldCfg.strTelNumb(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            '電話番号(SMS)チェック
            For T = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
                If udtWL21A20NowCfg.strTelNumbSMS(T) <> udtWL21A20OldCfg.strTelNumbSMS(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            '警報入力の遅延
            For T = 1 To UBound(udtWL21A20NowCfg.lngChatTime)
                ' This loop and the message loop below do not exit early, unlike the others. They
                ' only cost extra comparisons; the result is the same.
                If udtWL21A20NowCfg.lngChatTime(T) <> udtWL21A20OldCfg.lngChatTime(T) Then UpdateFlg = True
            Next T
            '停電・復電判定時間
            If udtWL21A20NowCfg.lngPowerCutTime <> udtWL21A20OldCfg.lngPowerCutTime Then
                UpdateFlg = True
            End If
            '所在地
            If udtWL21A20NowCfg.strSyozaiti <> udtWL21A20OldCfg.strSyozaiti Then
                UpdateFlg = True
            End If

            '警報発生ヘッダ
            If udtWL21A20NowCfg.strKeihouOnHd <> udtWL21A20OldCfg.strKeihouOnHd Then
                UpdateFlg = True
            End If
            '警報解除ヘッダ
            If udtWL21A20NowCfg.strKeihouOffHd <> udtWL21A20OldCfg.strKeihouOffHd Then
                UpdateFlg = True
            End If

            '接点メッセージ
            For T = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)
                If udtWL21A20NowCfg.strSettenInputMsg(T) <> udtWL21A20OldCfg.strSettenInputMsg(T) Then
                    UpdateFlg = True
                End If
            Next T

            '音声通報終了条件
            If udtWL21A20NowCfg.intOnseiEnd <> udtWL21A20OldCfg.intOnseiEnd Then
                UpdateFlg = True
            End If

            '音声通報者１～８
            For T = 1 To UBound(udtWL21A20NowCfg.blnIN1)
                If udtWL21A20NowCfg.blnIN1(T) <> udtWL21A20OldCfg.blnIN1(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN2)
                If udtWL21A20NowCfg.blnIN2(T) <> udtWL21A20OldCfg.blnIN2(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN3)
                If udtWL21A20NowCfg.blnIN3(T) <> udtWL21A20OldCfg.blnIN3(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN4)
                If udtWL21A20NowCfg.blnIN4(T) <> udtWL21A20OldCfg.blnIN4(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN5)
                If udtWL21A20NowCfg.blnIN5(T) <> udtWL21A20OldCfg.blnIN5(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN6)
                If udtWL21A20NowCfg.blnIN6(T) <> udtWL21A20OldCfg.blnIN6(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN7)
                If udtWL21A20NowCfg.blnIN7(T) <> udtWL21A20OldCfg.blnIN7(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            For T = 1 To UBound(udtWL21A20NowCfg.blnIN8)
                If udtWL21A20NowCfg.blnIN8(T) <> udtWL21A20OldCfg.blnIN8(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T
            For T = 1 To UBound(udtWL21A20NowCfg.blnZenkaijo)
                If udtWL21A20NowCfg.blnZenkaijo(T) <> udtWL21A20OldCfg.blnZenkaijo(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T
            For T = 1 To UBound(udtWL21A20NowCfg.blnTeihuku)
                If udtWL21A20NowCfg.blnTeihuku(T) <> udtWL21A20OldCfg.blnTeihuku(T) Then
                    UpdateFlg = True
                    Exit For
                End If
            Next T

            'ダイヤル種別
            If udtWL21A20NowCfg.intDialType <> udtWL21A20OldCfg.intDialType Then
                UpdateFlg = True
            End If

            '起動時に６０秒間外部信号を無視する
            If udtWL21A20NowCfg.blnKidou60Sec <> udtWL21A20OldCfg.blnKidou60Sec Then
                UpdateFlg = True
            End If

            'SMS個別解除通報する
            If udtWL21A20NowCfg.blnSMSKobetuKaijo <> udtWL21A20OldCfg.blnSMSKobetuKaijo Then
                UpdateFlg = True
            End If
            'SMS定期通報
            If udtWL21A20NowCfg.intSMSTeikiJikan <> udtWL21A20OldCfg.intSMSTeikiJikan Then
                UpdateFlg = True
            End If
            'SMS通報手順
            If udtWL21A20NowCfg.strSMSTuuhouTejyun <> udtWL21A20OldCfg.strSMSTuuhouTejyun Then
                UpdateFlg = True
            End If
            'SMSセンター番号
            If udtWL21A20NowCfg.strSMSCentorNum <> udtWL21A20OldCfg.strSMSCentorNum Then
                UpdateFlg = True
            End If

            'メール送信システム使用する
            If udtWL21A20NowCfg.blnMailSiyou <> udtWL21A20OldCfg.blnMailSiyou Then
                UpdateFlg = True
            End If

            'メール送信システム識別コード
            If udtWL21A20NowCfg.strMailSikibetuCode <> udtWL21A20OldCfg.strMailSikibetuCode Then
                UpdateFlg = True
            End If

            'メール送信システム個別解除通報する
            If udtWL21A20NowCfg.blnMailKobetuKaijo <> udtWL21A20OldCfg.blnMailKobetuKaijo Then
                UpdateFlg = True
            End If

            'メール送信システム全解除通報する
            If udtWL21A20NowCfg.blnMailZenKaijo <> udtWL21A20OldCfg.blnMailZenKaijo Then
                UpdateFlg = True
            End If

            'メール送信システム通報手順
            If udtWL21A20NowCfg.strMailTuuhouTejyun <> udtWL21A20OldCfg.strMailTuuhouTejyun Then
                UpdateFlg = True
            End If

            'メール送信システムセンター番号
            If udtWL21A20NowCfg.strMailCentorNum <> udtWL21A20OldCfg.strMailCentorNum Then
                UpdateFlg = True
            End If

        End If

        '入力1のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS1)
            If udtWL21A20NowCfg.blnINSMS1(T) <> udtWL21A20OldCfg.blnINSMS1(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力2のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS2)
            If udtWL21A20NowCfg.blnINSMS2(T) <> udtWL21A20OldCfg.blnINSMS2(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力3のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS3)
            If udtWL21A20NowCfg.blnINSMS3(T) <> udtWL21A20OldCfg.blnINSMS3(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        ' 入力4のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS4)
            If udtWL21A20NowCfg.blnINSMS4(T) <> udtWL21A20OldCfg.blnINSMS4(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力5のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS5)
            If udtWL21A20NowCfg.blnINSMS5(T) <> udtWL21A20OldCfg.blnINSMS5(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力6のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS6)
            If udtWL21A20NowCfg.blnINSMS6(T) <> udtWL21A20OldCfg.blnINSMS6(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力7のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS7)
            If udtWL21A20NowCfg.blnINSMS7(T) <> udtWL21A20OldCfg.blnINSMS7(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '入力8のSMS通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnINSMS8)
            If udtWL21A20NowCfg.blnINSMS8(T) <> udtWL21A20OldCfg.blnINSMS8(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        'SMS定期通報通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnTeikiSMS)
            If udtWL21A20NowCfg.blnTeikiSMS(T) <> udtWL21A20OldCfg.blnTeikiSMS(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        '停電復電SMS定期通報通報先
        For T = 1 To UBound(udtWL21A20NowCfg.blnTeihukuSMS)
            If udtWL21A20NowCfg.blnTeihukuSMS(T) <> udtWL21A20OldCfg.blnTeihukuSMS(T) Then
                UpdateFlg = True
                Exit For
            End If
        Next T

        Return UpdateFlg
    End Function


    '******************************************************************************************************
    '   機能        ：設定ファイルからWhite Lock21D20の設定情報を取得する
    '
    '   返値        ：設定情報. Error発生=-1
    '               :
    '   機能説明    : 
    '******************************************************************************************************
    'Export
    Public Function ReadConfigFile(ByRef strFileName As String _
                                   , ByRef lngHwnd As Integer) As Short

        ' Any runtime error in the body jumps to Err_Handler, which returns -1. This includes a
        ' Boolean entry whose text cannot be converted, or a non-numeric onsei-end value.
        ' udtWL21A20NowCfg is only replaced at the success point, so it keeps its earlier content
        ' on every failure path.
        On Error GoTo Err_Handler

        Dim udtWlCfg As WL21A20_CFG
        udtWlCfg = New WL21A20_CFG

        Dim intFileNo As Short
        Dim strPath As String
        Dim strMsg As String
        Dim clsIni As New Cls_Ini


        ' Initialize must come before ResetWL21A20Cfg, because the reset loops read UBound of each
        ' array.
        udtWlCfg.Initialize()

        ' 0 is the success value. Each failure path below sets or returns -1 instead.
        ReadConfigFile = 0    '正常に動作中はエラーは返さない

        '存在チェック
        strPath = Dir(strFileName)
        ' Dir returns the matching file name, or "" when nothing matches. "." and ".." are
        ' excluded so that directory entries are not taken as a configuration file.
        If (strPath <> "") And (strPath <> ".") And (strPath <> "..") Then
            intFileNo = FreeFile()    'VB.freefileは、VBFileOpen関数で使用されるファイル番号を取得する

            '===================================================================================
            'WL数値の読み込み
            '===================================================================================
            If (G_intEditWlType = WL21A20A) Or (G_intEditWlType = WL21A20D) Then
                ' The defaults go in first because every Get call below passes the current field
                ' value as its fallback. A key missing from the file therefore keeps the value
                ' ResetWL21A20Cfg set.
                ResetWL21A20Cfg(udtWlCfg)

                ' Path must be set before Read, and Section before the first Get. Every key below
                ' is looked up in GSTR_SECTION_NAME.
                clsIni.Path = strFileName
                clsIni.Read()
                clsIni.Section = GSTR_SECTION_NAME

                '機種読込(未使用)
                udtWlCfg.intWlType = clsIni.GetInt(GSTR_WLTYPE, udtWlCfg.intWlType)

                '全解除呼出
                udtWlCfg.blnAllOffCall = clsIni.GetBool(GSTR_ALLOFFCALL, udtWlCfg.blnAllOffCall)
                'SMS個別解除呼出
                udtWlCfg.blnOneOffCall = clsIni.GetBool(GSTR_ONEOFFCALL, udtWlCfg.blnOneOffCall)
                '停電通報呼出
                udtWlCfg.blnBlackOutCall = clsIni.GetBool(GSTR_BLACKOUTCALL, udtWlCfg.blnBlackOutCall)
                'SMS定期通報
                udtWlCfg.blnRegularMail = clsIni.GetBool(GSTR_REGULARMAIL, udtWlCfg.blnRegularMail)

                '接点入力タイプ
                Dim LL As Short
                For LL = 1 To UBound(udtWlCfg.intSettenType)
                    ' Reads "接点入力タイプ1" through "接点入力タイプ8". Slots with no key keep A_SETTEN.
                    udtWlCfg.intSettenType(LL) = clsIni.GetInt(GSTR_SETTENTYPE & CStr(LL), udtWlCfg.intSettenType(LL)) 'A6-B4
                Next LL

                '電話番号
                For LL = 1 To UBound(udtWlCfg.strTelNumb)
                    udtWlCfg.strTelNumb(LL) = clsIni.GetString(GSTR_TELNUMB & CStr(LL), udtWlCfg.strTelNumb(LL)) 'F6-L4
                Next LL

                '電話番号(SMS)
                For LL = 1 To UBound(udtWlCfg.strTelNumbSMS)
                    ' Concatenating the Short LL without CStr relies on Option Strict Off. It
                    ' yields the same key text as the other loops, for example "電話番号(SMS)2".
                    udtWlCfg.strTelNumbSMS(LL) = clsIni.GetString(GSTR_TELNUMB_SMS & LL, udtWlCfg.strTelNumbSMS(LL)) 'F6-L4
                Next LL

                '警報入力の遅延
                For LL = 1 To UBound(udtWlCfg.lngChatTime)
                    udtWlCfg.lngChatTime(LL) = clsIni.GetLong(GSTR_CHATTIME & CStr(LL), udtWlCfg.lngChatTime(LL)) 'B19-F19
                Next LL
                '停電・復電判定時間
                udtWlCfg.lngPowerCutTime = clsIni.GetLong(GSTR_POWERCUTTIME, udtWlCfg.lngPowerCutTime)
                '所在地
                udtWlCfg.strSyozaiti = clsIni.GetString(GSTR_SYOZAITI, udtWlCfg.strSyozaiti)

                '警報発生ヘッダ
                udtWlCfg.strKeihouOnHd = clsIni.GetString(GSTR_KEIHOUONHD, udtWlCfg.strKeihouOnHd) 'K20-M20
                '警報解除ヘッダ
                udtWlCfg.strKeihouOffHd = clsIni.GetString(GSTR_KEIHOUOFFHD, udtWlCfg.strKeihouOffHd) 'N20-P20

                '接点メッセージ
                For LL = 1 To UBound(udtWlCfg.strSettenInputMsg)
                    udtWlCfg.strSettenInputMsg(LL) = clsIni.GetString(GSTR_SETTENINPUTMSG & CStr(LL), udtWlCfg.strSettenInputMsg(LL)) 'A24-D21
                Next LL
                '音声通報終了条件
                udtWlCfg.intOnseiEnd = CType(clsIni.GetString(GSTR_ONSEITUUHOU_END, CStr(udtWlCfg.intOnseiEnd)), Short) 'S23-U23

                '音声通報者１～８
                For LL = 1 To UBound(udtWlCfg.blnIN1)
                    ' These flags are saved with SetInt(CShort(value)), so the file holds -1 for
                    ' True and 0 for False. GetString returns that text, and CType("-1", Boolean)
                    ' is True while "0" is False. The Boolean fallback is turned into "True" or
                    ' "False" under Option Strict Off, and that text also converts back. Any other
                    ' text raises a conversion error and leads to -1.
                    udtWlCfg.blnIN1(LL) = CType(clsIni.GetString(GSTR_IN1 & CStr(LL), udtWlCfg.blnIN1(LL)), Boolean) 'F28-J28
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN2)
                    udtWlCfg.blnIN2(LL) = CType(clsIni.GetString(GSTR_IN2 & CStr(LL), udtWlCfg.blnIN2(LL)), Boolean) 'F29-J29
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN3)
                    udtWlCfg.blnIN3(LL) = CType(clsIni.GetString(GSTR_IN3 & CStr(LL), udtWlCfg.blnIN3(LL)), Boolean) 'F30-J30
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN4)
                    udtWlCfg.blnIN4(LL) = CType(clsIni.GetString(GSTR_IN4 & CStr(LL), udtWlCfg.blnIN4(LL)), Boolean) 'F31-J31
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN5)
                    udtWlCfg.blnIN5(LL) = CType(clsIni.GetString(GSTR_IN5 & CStr(LL), udtWlCfg.blnIN5(LL)), Boolean) 'F32-J32
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN6)
                    udtWlCfg.blnIN6(LL) = CType(clsIni.GetString(GSTR_IN6 & CStr(LL), udtWlCfg.blnIN6(LL)), Boolean) 'F33-J33
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN7)
                    udtWlCfg.blnIN7(LL) = CType(clsIni.GetString(GSTR_IN7 & CStr(LL), udtWlCfg.blnIN7(LL)), Boolean) 'F34-J34
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnIN8)
                    udtWlCfg.blnIN8(LL) = CType(clsIni.GetString(GSTR_IN8 & CStr(LL), udtWlCfg.blnIN8(LL)), Boolean) 'F35-J35
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnZenkaijo)
                    udtWlCfg.blnZenkaijo(LL) = CType(clsIni.GetString(GSTR_ZENKAIJO & CStr(LL), udtWlCfg.blnZenkaijo(LL)), Boolean) 'F35-J35
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnTeihuku)
                    udtWlCfg.blnTeihuku(LL) = CType(clsIni.GetString(GSTR_TEIHUKU & CStr(LL), udtWlCfg.blnTeihuku(LL)), Boolean) 'F35-J35
                Next LL

                'SMS通報入力情報
                For LL = 1 To UBound(udtWlCfg.blnINSMS1)
                    udtWlCfg.blnINSMS1(LL) = CType(clsIni.GetString(GSTR_INSMS1 & CStr(LL), udtWlCfg.blnINSMS1(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS2)
                    udtWlCfg.blnINSMS2(LL) = CType(clsIni.GetString(GSTR_INSMS2 & CStr(LL), udtWlCfg.blnINSMS2(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS3)
                    udtWlCfg.blnINSMS3(LL) = CType(clsIni.GetString(GSTR_INSMS3 & CStr(LL), udtWlCfg.blnINSMS3(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS4)
                    udtWlCfg.blnINSMS4(LL) = CType(clsIni.GetString(GSTR_INSMS4 & CStr(LL), udtWlCfg.blnINSMS4(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS5)
                    udtWlCfg.blnINSMS5(LL) = CType(clsIni.GetString(GSTR_INSMS5 & CStr(LL), udtWlCfg.blnINSMS5(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS6)
                    udtWlCfg.blnINSMS6(LL) = CType(clsIni.GetString(GSTR_INSMS6 & CStr(LL), udtWlCfg.blnINSMS6(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS7)
                    udtWlCfg.blnINSMS7(LL) = CType(clsIni.GetString(GSTR_INSMS7 & CStr(LL), udtWlCfg.blnINSMS7(LL)), Boolean)
                Next LL
                For LL = 1 To UBound(udtWlCfg.blnINSMS8)
                    udtWlCfg.blnINSMS8(LL) = CType(clsIni.GetString(GSTR_INSMS8 & CStr(LL), udtWlCfg.blnINSMS8(LL)), Boolean)
                Next LL

                'SMS定期通報通報先
                For LL = 1 To UBound(udtWlCfg.blnTeikiSMS)
                    udtWlCfg.blnTeikiSMS(LL) = CType(clsIni.GetString(GSTR_TEIKI_SMS & CStr(LL), udtWlCfg.blnTeikiSMS(LL)), Boolean)
                Next LL

                'SMS停電復電通報通報先
                For LL = 1 To UBound(udtWlCfg.blnTeihukuSMS)
                    udtWlCfg.blnTeihukuSMS(LL) = CType(clsIni.GetString(GSTR_TEIHUKU_SMS & CStr(LL), udtWlCfg.blnTeihukuSMS(LL)), Boolean)
                Next LL

                'ダイヤル種別
                udtWlCfg.intDialType = clsIni.GetInt(GSTR_DIALTYPE, udtWlCfg.intDialType)

                '起動時に６０秒間外部信号を無視する
                udtWlCfg.blnKidou60Sec = clsIni.GetBool(GSTR_KIDOU60SEC, udtWlCfg.blnKidou60Sec)

                'SMS個別解除呼出
                udtWlCfg.blnSMSKobetuKaijo = clsIni.GetBool(GSTR_SMSKOBETUKAIJO, udtWlCfg.blnSMSKobetuKaijo)

                'SMS定期通報
                udtWlCfg.intSMSTeikiJikan = clsIni.GetInt(GSTR_SMSTEIKIJIKAN, udtWlCfg.intSMSTeikiJikan)
                'SMS通報手順
                udtWlCfg.strSMSTuuhouTejyun = clsIni.GetString(GSTR_SMSTUUHOUTEJYUN, udtWlCfg.strSMSTuuhouTejyun)
                'SMSセンター番号
                udtWlCfg.strSMSCentorNum = clsIni.GetString(GSTR_SMSCENTORNUM, udtWlCfg.strSMSCentorNum)

                'メール送信システム使用する
                udtWlCfg.blnMailSiyou = clsIni.GetBool(GSTR_MAILSIYOU, udtWlCfg.blnMailSiyou)
                'メール送信システム識別コード
                udtWlCfg.strMailSikibetuCode = clsIni.GetString(GSTR_MAILSIKIBETUCODE, udtWlCfg.strMailSikibetuCode)
                'メール送信システム個別解除通報する
                udtWlCfg.blnMailKobetuKaijo = clsIni.GetBool(GSTR_MAILKOBETUKAIJO, udtWlCfg.blnMailKobetuKaijo)
                'メール送信システム全解除通報する
                udtWlCfg.blnMailZenKaijo = clsIni.GetBool(GSTR_MAILZENKAIJO, udtWlCfg.blnMailZenKaijo)
                'メール送信システム通報手順
                udtWlCfg.strMailTuuhouTejyun = clsIni.GetString(GSTR_MAILTUUHOUTEJYUN, udtWlCfg.strMailTuuhouTejyun)
                'メール送信システムセンター番号
                udtWlCfg.strMailCentorNum = clsIni.GetString(GSTR_MAILCENTORNUM, udtWlCfg.strMailCentorNum)

                '===================================================================================
                'データチェック
                '===================================================================================
                If (udtWlCfg.intWlType <> WL21A20A) And (udtWlCfg.intWlType <> WL21A20D) Then

                    ' intWlType falls back to G_intEditWlType, so a file without the model key
                    ' passes this check. A file that names any code other than 7 or 8 is rejected
                    ' with a message before NowCfg is touched.
                    strMsg = "WL21A20 の設定ファイルではありません。"
                    MsgBox(strMsg, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
                    Return -1
                End If

                ' The structure copy shares its arrays with udtWlCfg, but udtWlCfg is a local
                ' built fresh by Initialize on each call, so no earlier configuration is aliased.
                udtWL21A20NowCfg = udtWlCfg
            Else

                ' Reached when the current edit model is neither WL21A20A nor WL21A20D. The file
                ' is not read at all in that case.
                strMsg = "指定されたファイルは、本ソフトウェアの設定"
                strMsg = strMsg & "ファイルではありません。"
                MsgBox(strMsg, MsgBoxStyle.Information, "設定ファイル読み込みエラー")
                Return -1
            End If
            '============================================================================================================================
        Else
            ' A missing file returns -1 without showing any message, unlike the model mismatches
            ' above.
            Return -1
        End If

Exit_Proc:
        Exit Function

Err_Handler:

        ' The return value is set before Resume so that Exit_Proc leaves with -1.
        ReadConfigFile = -1
        Resume Exit_Proc
    End Function


    '******************************************************************************************************
    '   機能        ：Write Lock21A20 設定情報を設定ファイルに保存する
    '
    '   返値        ：設定情報. Error発生=-1
    '               :
    '   機能説明    : 
    '******************************************************************************************************
    'Export
    Public Function SaveConfigFile(ByRef strFileName As String _
                                   , ByRef blnOverWrite As Boolean _
                                   , ByRef lngHwnd As Integer) As Short
        ' Returns 0 after writing, or when nothing needed writing. Returns -1 when the user
        ' declines to overwrite, in which case the ByRef strFileName is also cleared to "", or
        ' when a runtime error occurs. With blnOverWrite True an existing file is replaced without
        ' asking. In both modes the old file is first copied to backup.ini in the application
        ' folder.
        On Error GoTo Err_Handler

        '   復帰値              strPath     :   ファイルパス        
        '                       blnOverWrite : 上書きモード

        '   補助変数            strPath     :   ファイル存在チェック用

        Dim strPath As String
        Dim udtFileStruct As SHFILEOPSTRUCT
        Dim clsIni As New Cls_Ini
        Dim ret As Integer

        ' The first Dir decides whether an existing file needs a backup and a delete. The second
        ' Dir, further down, decides whether to write.
        strPath = Dir(strFileName)
        If strPath <> "" Then
            If blnOverWrite = True Then
                '強制上書き保存に指定されている場合
                If (G_intEditWlType = WL21A20A) Or (G_intEditWlType = WL21A20D) Then

                    ' Any previous backup.ini is deleted first, so that the copy does not run into
                    ' an existing target.
                    strPath = Dir(My.Application.Info.DirectoryPath & "\backup.ini")
                    If "" <> Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
                        Kill(My.Application.Info.DirectoryPath & "\backup.ini")
                    End If

                    udtFileStruct.hWnd = lngHwnd
                    ' wFunc 2 is FO_COPY: copy pFrom to pTo.
                    udtFileStruct.wFunc = 2
                    ' SHFileOperation reads pFrom and pTo as lists ended by an empty entry.
                    ' StringToCoTaskMemAnsi adds one terminator after the appended vbNullChar,
                    ' which gives the required double null for a single path.
                    udtFileStruct.pFrom = Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
                    udtFileStruct.pTo = Marshal.StringToCoTaskMemAnsi(My.Application.Info.DirectoryPath & "\backup.ini" & vbNullChar)
                    ' fFlags 0 sets none of the FOF_ options, so the shell may show its own
                    ' progress or prompts, owned by the window in hWnd.
                    udtFileStruct.fFlags = 0
                    udtFileStruct.fAnyOperationsAborted = False
                    udtFileStruct.hNameMappings = 0
                    udtFileStruct.lpszProgressTitle = Marshal.StringToCoTaskMemAnsi("設定ファイルのバックアップ")
                    ret = SHFileOperation(udtFileStruct)
                    ' The three unmanaged buffers belong to this routine and are freed right after
                    ' the call. The structure must not be reused with these pointers after that.
                    Marshal.FreeCoTaskMem(udtFileStruct.pFrom)
                    Marshal.FreeCoTaskMem(udtFileStruct.pTo)
                    Marshal.FreeCoTaskMem(udtFileStruct.lpszProgressTitle)
                    ' Deleting the original makes the second Dir below return "", so the write
                    ' branch runs. From here until Save, the old content exists only in
                    ' backup.ini.
                    Kill(strFileName)

                End If
            Else
                '上書きするかどうかを問い合わせるモードになっている場合
                If MsgBoxResult.No = MsgBox("既に " _
                                             & strFileName _
                                             & " は存在します。" _
                                             & vbCrLf _
                                             & "上書きしますか？" _
                                             , (MsgBoxStyle.Question Or MsgBoxStyle.YesNo) _
                                             , "設定ファイルの保存") Then

                    ' Clearing the ByRef file name tells the caller that nothing was saved, in
                    ' addition to the -1 return.
                    SaveConfigFile = -1
                    strFileName = ""
                    Return SaveConfigFile
                End If
                ' After the user answers Yes, the same backup-then-delete sequence as in overwrite
                ' mode runs, with a different progress title.
                If (G_intEditWlType = WL21A20A) Or (G_intEditWlType = WL21A20D) Then
                    If "" <> Dir(My.Application.Info.DirectoryPath & "\backup.ini") Then
                        Kill(My.Application.Info.DirectoryPath & "\backup.ini")
                    End If

                    udtFileStruct.hWnd = lngHwnd
                    udtFileStruct.wFunc = 2
                    udtFileStruct.pFrom = Marshal.StringToCoTaskMemAnsi(strFileName & vbNullChar)
                    udtFileStruct.pTo = Marshal.StringToCoTaskMemAnsi(My.Application.Info.DirectoryPath & "\backup.ini" & vbNullChar)
                    udtFileStruct.fFlags = 0
                    udtFileStruct.fAnyOperationsAborted = False
                    udtFileStruct.hNameMappings = 0
                    udtFileStruct.lpszProgressTitle = Marshal.StringToCoTaskMemAnsi("設定ファイルの書き込み")
                    ret = SHFileOperation(udtFileStruct)
                    Marshal.FreeCoTaskMem(udtFileStruct.pFrom)
                    Marshal.FreeCoTaskMem(udtFileStruct.pTo)
                    Marshal.FreeCoTaskMem(udtFileStruct.lpszProgressTitle)
                    Kill(strFileName)

                End If
            End If
        End If

        ' Second check. If the model is neither 7 nor 8, the existing file was left in place
        ' above, Dir finds it and the whole write is skipped, and the function still returns 0.
        strPath = Dir$(strFileName)             'ファイルサーチ

        ' When strPath is "", the "." and ".." comparisons are automatically true, so the
        ' condition comes down to the file being absent.
        If (strPath = "") And (strPath <> ".") And (strPath <> "..") Then

            '======================================================================================
            'ファイルオープン
            '======================================================================================

            If G_intEditWlType = WL21A20A Or G_intEditWlType = WL21A20D Then

                ' Read runs on a path that was just deleted or never existed, and each Set then
                ' adds its key to GSTR_SECTION_NAME before the single Save at the end.
                clsIni.Path = strFileName
                clsIni.Read()
                clsIni.Section = GSTR_SECTION_NAME

                '機種
                clsIni.SetInt(GSTR_WLTYPE, udtWL21A20NowCfg.intWlType)
                '全解除呼出
                clsIni.SetBool(GSTR_ALLOFFCALL, udtWL21A20NowCfg.blnAllOffCall)
                'SMS個別解除呼出
                clsIni.SetBool(GSTR_ONEOFFCALL, udtWL21A20NowCfg.blnOneOffCall)
                '停電通報呼出
                clsIni.SetBool(GSTR_BLACKOUTCALL, udtWL21A20NowCfg.blnBlackOutCall)
                'SMS定期通報
                clsIni.SetBool(GSTR_REGULARMAIL, udtWL21A20NowCfg.blnRegularMail)

                '接点入力タイプ
                Dim LL As Short
                ' Key order and names must match ReadConfigFile exactly. A renamed key reads back
                ' as its default, with no error.
                For LL = 1 To UBound(udtWL21A20NowCfg.intSettenType)
                    clsIni.SetInt(GSTR_SETTENTYPE & CStr(LL), udtWL21A20NowCfg.intSettenType(LL))
                Next LL

                '電話番号
                For LL = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
                    clsIni.SetString(GSTR_TELNUMB & CStr(LL), udtWL21A20NowCfg.strTelNumb(LL))
                Next LL

                '電話番号(SMS)
                For LL = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
                    clsIni.SetString(GSTR_TELNUMB_SMS & CStr(LL), udtWL21A20NowCfg.strTelNumbSMS(LL))
                Next LL

                '警報入力の遅延
                For LL = 1 To UBound(udtWL21A20NowCfg.lngChatTime)
                    clsIni.SetLong(GSTR_CHATTIME & CStr(LL), udtWL21A20NowCfg.lngChatTime(LL))
                Next LL
                '停電・復電判定時間
                clsIni.SetLong(GSTR_POWERCUTTIME, udtWL21A20NowCfg.lngPowerCutTime)
                '所在地
                clsIni.SetString(GSTR_SYOZAITI, udtWL21A20NowCfg.strSyozaiti)
                '警報発生ヘッダ
                clsIni.SetString(GSTR_KEIHOUONHD, udtWL21A20NowCfg.strKeihouOnHd)
                '警報解除ヘッダ
                clsIni.SetString(GSTR_KEIHOUOFFHD, udtWL21A20NowCfg.strKeihouOffHd)

                '接点メッセージ
                For LL = 1 To 10
                    ' Only message slots 1 to 10 are written. Slots 11 and 12 therefore read back
                    ' as whatever ResetWL21A20Cfg leaves in them.
                    clsIni.SetString(GSTR_SETTENINPUTMSG & CStr(LL), udtWL21A20NowCfg.strSettenInputMsg(LL))
                Next LL
                '音声通報終了条件
                clsIni.SetInt(GSTR_ONSEITUUHOU_END, udtWL21A20NowCfg.intOnseiEnd)

                '音声通報者１～８
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN1)
                    ' CShort(True) is -1 and CShort(False) is 0. ReadConfigFile converts these
                    ' numbers back through GetString and CType.
                    clsIni.SetInt(GSTR_IN1 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN1(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN2)
                    clsIni.SetInt(GSTR_IN2 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN2(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN3)
                    clsIni.SetInt(GSTR_IN3 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN3(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN4)
                    clsIni.SetInt(GSTR_IN4 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN4(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN5)
                    clsIni.SetInt(GSTR_IN5 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN5(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN6)
                    clsIni.SetInt(GSTR_IN6 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN6(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN7)
                    clsIni.SetInt(GSTR_IN7 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN7(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnIN8)
                    clsIni.SetInt(GSTR_IN8 & CStr(LL), CShort(udtWL21A20NowCfg.blnIN8(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnZenkaijo)
                    clsIni.SetInt(GSTR_ZENKAIJO & CStr(LL), CShort(udtWL21A20NowCfg.blnZenkaijo(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnTeihuku)
                    clsIni.SetInt(GSTR_TEIHUKU & CStr(LL), CShort(udtWL21A20NowCfg.blnTeihuku(LL)))
                Next LL

                'SMS通報入力情報
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS1)
                    clsIni.SetInt(GSTR_INSMS1 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS1(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS2)
                    clsIni.SetInt(GSTR_INSMS2 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS2(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS3)
                    clsIni.SetInt(GSTR_INSMS3 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS3(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS4)
                    clsIni.SetInt(GSTR_INSMS4 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS4(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS5)
                    clsIni.SetInt(GSTR_INSMS5 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS5(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS6)
                    clsIni.SetInt(GSTR_INSMS6 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS6(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS7)
                    clsIni.SetInt(GSTR_INSMS7 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS7(LL)))
                Next LL
                For LL = 1 To UBound(udtWL21A20NowCfg.blnINSMS8)
                    clsIni.SetInt(GSTR_INSMS8 & CStr(LL), CShort(udtWL21A20NowCfg.blnINSMS8(LL)))
                Next LL
                'SMS定期通報通報先
                For LL = 1 To UBound(udtWL21A20NowCfg.blnTeikiSMS)
                    clsIni.SetInt(GSTR_TEIKI_SMS & CStr(LL), CShort(udtWL21A20NowCfg.blnTeikiSMS(LL)))
                Next LL

                'SMS停電復電通報通報先
                For LL = 1 To UBound(udtWL21A20NowCfg.blnTeihukuSMS)
                    clsIni.SetInt(GSTR_TEIHUKU_SMS & CStr(LL), CShort(udtWL21A20NowCfg.blnTeihukuSMS(LL)))
                Next LL

                'ダイヤル種別
                clsIni.SetInt(GSTR_DIALTYPE, udtWL21A20NowCfg.intDialType)

                '起動時に６０秒間外部信号を無視する
                clsIni.SetBool(GSTR_KIDOU60SEC, udtWL21A20NowCfg.blnKidou60Sec)

                'SMS個別解除呼出
                clsIni.SetBool(GSTR_SMSKOBETUKAIJO, udtWL21A20NowCfg.blnSMSKobetuKaijo)

                'SMS定期通報
                clsIni.SetInt(GSTR_SMSTEIKIJIKAN, udtWL21A20NowCfg.intSMSTeikiJikan)
                'SMS通報手順
                clsIni.SetString(GSTR_SMSTUUHOUTEJYUN, udtWL21A20NowCfg.strSMSTuuhouTejyun)
                'SMSセンター番号
                clsIni.SetString(GSTR_SMSCENTORNUM, udtWL21A20NowCfg.strSMSCentorNum)


                'メール送信システム使用する
                clsIni.SetBool(GSTR_MAILSIYOU, udtWL21A20NowCfg.blnMailSiyou)
                'メール送信システム識別コード
                clsIni.SetString(GSTR_MAILSIKIBETUCODE, udtWL21A20NowCfg.strMailSikibetuCode)
                'メール送信システム個別解除通報する
                clsIni.SetBool(GSTR_MAILKOBETUKAIJO, udtWL21A20NowCfg.blnMailKobetuKaijo)
                'メール送信システム全解除通報する
                clsIni.SetBool(GSTR_MAILZENKAIJO, udtWL21A20NowCfg.blnMailZenKaijo)
                'メール送信システム通報手順
                clsIni.SetString(GSTR_MAILTUUHOUTEJYUN, udtWL21A20NowCfg.strMailTuuhouTejyun)
                'メール送信システムセンター番号
                clsIni.SetString(GSTR_MAILCENTORNUM, udtWL21A20NowCfg.strMailCentorNum)

                ' Nothing reaches the disk before this single Save. An error in the Set calls
                ' above leaves no configuration file, only backup.ini.
                clsIni.Save()
            End If
        End If

        ' An explicit Return here, so execution never falls through into the error labels.
        Return 0

Exit_Proc:
        Exit Function

Err_Handler:

        SaveConfigFile = -1
        Resume Exit_Proc
    End Function


    '******************************************************************************************************
    '   機能        ：電話番号を16バイトに展開する
    '
    '   返値        ：なし
    '               :
    '   機能説明    : 
    '                 Dim bytTel(8) As Byte
    '                 TelNoToByteArray( bytTel, "1234567812345678") 
    '                 '   bytTel(0)   : Hex ordinal of "12" 
    '                 '   bytTel(1)   : Hex ordinal of "34" 
    '                 '   ...
    '                 '   bytTel(7)   : Hex ordinal of "78" 
    '                 TelNoToByteArray( bytTel, "1")      
    '                 '   bytTel(0)   : Hex ordinal of "1F" 
    '                 '   bytTel(1)   : Hex ordinal of "FF" 
    '                 '   ...
    '                 '   bytTel(7)   : Hex ordinal of "FF" 
    '******************************************************************************************************
    'Export    
    Public Sub TelNoToByteArray(ByRef bytOut() As Byte _
                                , ByRef strTel As String)


        ' Packs two dial characters per byte, high nibble first, using ConvChar2Num. For example,
        ' "123" gives bytes &H12, &H3F, and then &HFF in every remaining byte. The array bounds
        ' set the capacity: an 8-byte array keeps the first 16 characters of a longer number and
        ' drops the rest.
        Dim i As Short
        Dim n As Short

        For n = LBound(bytOut) To UBound(bytOut)
            ' Every byte starts as &HFF, so unused bytes and the missing half of an odd-length
            ' number read as F. DialNum2DialStr treats F as the end.
            bytOut(n) = &HFF
        Next n

        i = 1
        n = LBound(bytOut)
        While i <= Len(strTel)
            If n > UBound(bytOut) Then Exit Sub
            ' The character goes into the high nibble, and the low nibble is set to F as a
            ' placeholder. If the string ends here, the byte stays as, for example, &H3F for a
            ' final "3".
            bytOut(n) = (ConvChar2Num((Mid(strTel, i, 1))) * 16) Or &HF
            i = i + 1

            If i > Len(strTel) Then Exit Sub
            ' The mask keeps the high nibble and replaces the F placeholder with the second
            ' character's code.
            bytOut(n) = (bytOut(n) And &HF0) Or ConvChar2Num((Mid(strTel, i, 1)))
            i = i + 1

            n = n + 1
        End While
    End Sub    'TelNoToByteArray()

    '******************************************************************************************************
    '   機能        ：数字をバイナリコードへ変換する
    '
    '   返値        ：バイナリコード
    '               :
    '******************************************************************************************************
    Public Function ConvChar2Num(ByRef C As String) As Byte

        ' Maps '0'–'9' to 0–9, '*' to A, '#' to B, ',' to C, and 'D' and 'E' to themselves. Any
        ' other character, including lower case, becomes F, the same value used as padding. Asc
        ' reads only the first character, and an empty string makes Asc raise an error.
        If (Asc(C) >= 48) And (Asc(C) <= 57) Then

            ConvChar2Num = Asc(C) - 48

        ElseIf C = "*" Then

            ConvChar2Num = &HAS

        ElseIf C = "#" Then

            ConvChar2Num = &HBS

        ElseIf C = "," Then
            ConvChar2Num = &HCS

        ElseIf C = "D" Then
            ConvChar2Num = &HDS

        ElseIf C = "E" Then
            ConvChar2Num = &HES

        Else
            ConvChar2Num = &HFS
        End If

    End Function

    '******************************************************************************************************
    '   機能        ：バージョン情報を取得する
    '
    '   返値        ：ファイル名
    '               :
    '   機能説明    : 
    '******************************************************************************************************
    Public Function GetIniFileName() As String
        ' The application folder plus the assembly name with a .CFG extension. All COM port
        ' helpers read and write this file, which is separate from DEFAULT.CFG.
        GetIniFileName = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".CFG"
    End Function

    Public Function GetCfgFileName() As String
        ' DEFAULT.CFG in the application folder, the file ReadCfgList reads.
        GetCfgFileName = My.Application.Info.DirectoryPath & "\" & "DEFAULT.CFG"
    End Function

    '******************************************************************************************************
    '   機能        ：設定ファイルのセクションをリストにする
    '
    '   返値        ：キー名を文字列、その値をオブジェクトとするリスト (ファイルやセクションが無ければ空)
    '******************************************************************************************************
    Public Function ReadCfgList(ByVal strSection As String) As CStringList
        ' Loads the whole file, then adds one entry per key of the section, in the order GetKey
        ' returns them. The key is the string and the value is stored as the object.
        Dim clsIni As New Cls_Ini
        Dim slst As New CStringList
        Dim i As Integer
        Dim strKey As String

        clsIni.Path = GetCfgFileName()
        clsIni.Read()
        ' When the section has no keys, KeyCount is 0 and the loop body never runs.
        For i = 0 To clsIni.KeyCount(SectionName:=strSection) - 1
            strKey = clsIni.GetKey(strSection, i)
            slst.AddObject(strKey, clsIni.GetValue(strSection, strKey))
        Next i

        ReadCfgList = slst
    End Function


    '******************************************************************************************************
    '   機能        ：COMポート自動選択プロパティ取得
    '
    '   返値        ：プロパティ値 (True:自動 False:指定)
    '               :
    '******************************************************************************************************
    Public Function GetComAuto() As Boolean
        ' Each COM helper builds its own Cls_Ini and reads the file again, so nothing is cached
        ' between calls. A missing key gives True (automatic selection).
        Dim clsIni As New Cls_Ini

        clsIni.Path = GetIniFileName()
        '   コンフィグファイルを開く
        clsIni.Read()

        '   セクション選択
        clsIni.Section = GSTR_APP_SECTION

        '   COM自動のプロパティを取得 (default=true)
        GetComAuto = clsIni.GetBool(GSTR_COM_AUTO, True)

    End Function

    '******************************************************************************************************
    '   機能        ：COMポート自動選択プロパティ格納
    '
    '   パラメータ  ：プロパティ値 (True:自動 False:指定)
    '               :
    '   機能説明    : 
    '******************************************************************************************************
    Public Sub SetComAuto(ByRef IsComAuto As Boolean)
        ' The file is read before the key is set and saved, in the same order SaveConfigFile uses.
        ' No other key in the section is changed here.
        Dim clsIni As New Cls_Ini

        clsIni.Path = GetIniFileName()
        '   コンフィグファイルを開く
        clsIni.Read()

        '   セクション選択
        clsIni.Section = GSTR_APP_SECTION

        '   COMポート自動を設定
        clsIni.SetBool(GSTR_COM_AUTO, IsComAuto)
        '   コンフィグファイルを格納
        clsIni.Save()
    End Sub

    '******************************************************************************************************
    '   機能        ：COMポート番号を取得
    '
    '   返値        ：選択中COMポート番号 (1 - 255)
    '               :
    '******************************************************************************************************
    Public Function GetComPortNumber() As Short
        ' A missing key gives port 1.
        Dim clsIni As New Cls_Ini

        clsIni.Path = GetIniFileName()
        '   コンフィグファイルを開く
        clsIni.Read()

        '   セクション選択
        clsIni.Section = GSTR_APP_SECTION

        '   COMポート番号を取得 (default=1)
        GetComPortNumber = CType(clsIni.GetInt(GSTR_COM_PORT_NO, 1), Short)

    End Function

    '******************************************************************************************************
    '   機能        ：COMポート番号を格納
    '
    '   パラメータ  ：選択中COMポート番号 (1 - 255)
    '               :
    '   機能説明    : 
    '******************************************************************************************************
    Public Sub SetComPortNumber(ByRef PortNo As Short)
        ' Same read, set and save sequence as SetComAuto, for the port number key.
        Dim clsIni As New Cls_Ini

        clsIni.Path = GetIniFileName()
        '   コンフィグファイルを開く
        clsIni.Read()

        '   セクション選択
        clsIni.Section = GSTR_APP_SECTION

        '   COMポート番号格納
        clsIni.SetInt(GSTR_COM_PORT_NO, PortNo)
        '   コンフィグファイルを格納
        clsIni.Save()
    End Sub

    '******************************************************************************************************
    '   機能        ：起動時に全ての通信エラーを無視する
    '
    '   返り値      ：プロパティ値 (True:無視 False:通常)
    '               :
    '******************************************************************************************************
    Public Function GetIgnoreErrors() As Boolean
        Dim clsIni As New Cls_Ini

        clsIni.Path = GetIniFileName()
        '   コンフィグファイルを開く
        clsIni.Read()

        '   セクション選択
        clsIni.Section = GSTR_APP_SECTION

        GetIgnoreErrors = True
    End Function

    Public Sub DecToHex(ByVal Dec As Integer)

        '   vb.Hex()で16進数変換した文字列を返して呼び出し側で文字列結合を
        '   しなければならない

        Dim HexStr As String

        HexStr = Convert.ToString(Dec, 16)

    End Sub


    'Export
    Public Sub ResetWL21A20Cfg(ByRef udtWL21A20 As WL21A20_CFG)

        '===================================================================================
        ' 設定ファイルのリセット
        '===================================================================================
        udtWL21A20.intWlType = G_intEditWlType

        ' The arrays must have been created by Initialize first. intWlType takes the current edit
        ' model, which is why ReadConfigFile accepts a file without a model key.
        udtWL21A20.blnAllOffCall = False
        udtWL21A20.blnOneOffCall = False
        udtWL21A20.blnBlackOutCall = False
        udtWL21A20.blnRegularMail = False

        '接点入力タイプ
        Dim LL As Short
        For LL = 1 To UBound(udtWL21A20.intSettenType)
            ' Every input starts as A_SETTEN.
            udtWL21A20.intSettenType(LL) = A_SETTEN '全て常開接点・接点入力端子解放時ON
        Next LL

        For LL = 1 To UBound(udtWL21A20.strTelNumb)
            udtWL21A20.strTelNumb(LL) = ""
        Next LL

        For LL = 1 To UBound(udtWL21A20.strTelNumbSMS)
            udtWL21A20.strTelNumbSMS(LL) = ""
        Next LL

        For LL = 1 To UBound(udtWL21A20.lngChatTime)
            ' Every input delay and the power-cut time below start at 700, in whatever unit the
            ' device uses for these fields.
            udtWL21A20.lngChatTime(LL) = 700
        Next LL

        udtWL21A20.lngPowerCutTime = 700

        udtWL21A20.strSyozaiti = "ホワイトロック２１Ａ２０"
        udtWL21A20.strKeihouOnHd = "★警報発生"
        udtWL21A20.strKeihouOffHd = "☆警報解除"

        ' Slots 1 to 10 get default texts, with 9 for power cut and 10 for the regular report,
        ' matching the index mapping in ChkSMSMess and ChkSMSMess2. Slots 11 and 12 are not set.
        udtWL21A20.strSettenInputMsg(1) = "入力１"
        udtWL21A20.strSettenInputMsg(2) = "入力２"
        udtWL21A20.strSettenInputMsg(3) = "入力３"
        udtWL21A20.strSettenInputMsg(4) = "入力４"
        udtWL21A20.strSettenInputMsg(5) = "入力５"
        udtWL21A20.strSettenInputMsg(6) = "入力６"
        udtWL21A20.strSettenInputMsg(7) = "入力７"
        udtWL21A20.strSettenInputMsg(8) = "入力８"
        udtWL21A20.strSettenInputMsg(9) = "停電"
        udtWL21A20.strSettenInputMsg(10) = GSTR_REGULARMAIL


        udtWL21A20.intOnseiEnd = 0
        For LL = 1 To UBound(udtWL21A20.blnIN1)
            udtWL21A20.blnIN1(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN2)
            udtWL21A20.blnIN2(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN3)
            udtWL21A20.blnIN3(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN4)
            udtWL21A20.blnIN4(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN5)
            udtWL21A20.blnIN5(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN6)
            udtWL21A20.blnIN6(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN7)
            udtWL21A20.blnIN7(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnIN8)
            udtWL21A20.blnIN8(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnZenkaijo)
            udtWL21A20.blnZenkaijo(LL) = False
        Next LL

        For LL = 1 To UBound(udtWL21A20.blnTeihuku)
            udtWL21A20.blnTeihuku(LL) = False
        Next LL

        'SMS通報入力情報
        For LL = 1 To UBound(udtWL21A20.blnINSMS1)
            udtWL21A20.blnINSMS1(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS2)
            udtWL21A20.blnINSMS2(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS3)
            udtWL21A20.blnINSMS3(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS4)
            udtWL21A20.blnINSMS4(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS5)
            udtWL21A20.blnINSMS5(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS6)
            udtWL21A20.blnINSMS6(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS7)
            udtWL21A20.blnINSMS7(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnINSMS8)
            udtWL21A20.blnINSMS8(LL) = False
        Next LL

        'SMS定期通報通報先
        For LL = 1 To UBound(udtWL21A20.blnTeikiSMS)
            udtWL21A20.blnTeikiSMS(LL) = False
        Next LL
        For LL = 1 To UBound(udtWL21A20.blnTeihukuSMS)
            udtWL21A20.blnTeihukuSMS(LL) = False
        Next LL

        'ダイヤル種別
        udtWL21A20.intDialType = TONE_DIAL

        udtWL21A20.blnKidou60Sec = False
        udtWL21A20.blnSMSKobetuKaijo = False
        udtWL21A20.intSMSTeikiJikan = 0
        ' The default procedure strings use the same "D"-pair format that ConvCmdToAStr and
        ' ConvCmdToStringList split into tokens. ChkSMS and ChkMail only test whether the
        ' procedure and center fields are empty.
        udtWL21A20.strSMSTuuhouTejyun = "D0D9D1D8##"
        udtWL21A20.strSMSCentorNum = "0900000000"

        udtWL21A20.blnMailSiyou = False
        udtWL21A20.strMailSikibetuCode = ""
        udtWL21A20.blnMailKobetuKaijo = False
        udtWL21A20.blnMailZenKaijo = False
        udtWL21A20.strMailTuuhouTejyun = "D9D1D8##"
        udtWL21A20.strMailCentorNum = "05000000000"
    End Sub

    ''' <summary>
    ''' Returns True only for a non-empty string made up entirely of digits, '*', '#' and ','. An
    ''' empty string gives False because the loop never runs. The first other character ends the
    ''' scan, so "12#" is True and "12-3" is False.
    ''' </summary>
    Public Function IsDialNumber(ByRef S As String) As Object
        '   数値 or * or # であればTrue
        IsDialNumber = False

        For MojiNo As Short = 1 To Len(S)
            Dim Moji As String
            Moji = Mid(S, MojiNo, 1)

            If ((Asc(Moji) >= Asc("0")) And (Asc(Moji) <= Asc("9"))) Then
                IsDialNumber = True

            ElseIf Moji = "*" Or Moji = "#" Or Moji = "," Then
                IsDialNumber = True

            Else
                IsDialNumber = False
                Exit Function
            End If
        Next MojiNo

    End Function

    ''' <summary>
    ''' Keeps digits only and drops every other character: "1*2#3" gives "123", and "" gives "".
    ''' </summary>
    Public Function GetDialNumber(ByRef S As String) As String
        Dim res As String
        res = ""

        For MojiNo As Short = 1 To Len(S)
            Dim Moji As String
            Moji = Mid(S, MojiNo, 1)

            If (Asc(Moji) >= Asc("0")) And (Asc(Moji) <= Asc("9")) Then
                res = res + Moji
            End If
        Next MojiNo
        Return res
    End Function

    ''' <summary>
    ''' Returns True only for a non-empty all-digit string. For example, "0123" is True, "12a" is
    ''' False and "" is False.
    ''' </summary>
    Public Function IsNumber(ByRef S As String) As Object
        '   数値のみであればTrue
        IsNumber = False

        For MojiNo As Short = 1 To Len(S)
            Dim Moji As String
            Moji = Mid(S, MojiNo, 1)

            If ((Asc(Moji) >= Asc("0")) And (Asc(Moji) <= Asc("9"))) Then
                IsNumber = True
            Else
                IsNumber = False
                Exit Function
            End If
        Next MojiNo

    End Function

    ''' <summary>
    ''' Like IsNumber, but commas are also accepted: "1,2" is True.
    ''' </summary>
    Public Function IsCNumber(ByRef S As String) As Object
        '   数値 or , であればTrue
        IsCNumber = False

        For MojiNo As Short = 1 To Len(S)
            Dim Moji As String
            Moji = Mid(S, MojiNo, 1)

            If ((Asc(Moji) >= Asc("0")) And (Asc(Moji) <= Asc("9"))) Then
                IsCNumber = True
            ElseIf Asc(Moji) = Asc(",") Then
                IsCNumber = True
            Else
                IsCNumber = False
                Exit Function
            End If
        Next MojiNo

    End Function

    '   ************************************************************
    '       機能：パスワードかどうかを返す
    '       引数：パスワード文字列
    '     返り値：true / false
    '       補足：システムパスワードは４ケタであること
    '   ************************************************************
    Public Function IsPassword(ByRef S As String) As Object
        ' Digits-only is checked first, and the result is then forced to False unless the length
        ' is exactly 4. For example, "0123" is True, while "123" and "12a4" are False. IIf
        ' evaluates both of its branches, which is harmless here.
        IsPassword = False

        For MojiNo As Short = 1 To Len(S)
            Dim Moji As String
            Moji = Mid(S, MojiNo, 1)

            If ((Asc(Moji) >= Asc("0")) And (Asc(Moji) <= Asc("9"))) Then
                IsPassword = True
            Else
                IsPassword = False
                Exit Function
            End If
        Next MojiNo

        IsPassword = IIf(Len(S) = 4, IsPassword, False)
    End Function

    '   ************************************************************
    '       機能：ダイヤルテンキー文字列が２４文字以内ならTrue
    '       引数：ダイヤルテンキー文字列
    '     返り値：true / false
    '   ************************************************************
    Public Function IsTelNumber(ByRef S As String) As Boolean
        ' Uses the same character rule as IsDialNumber and adds a limit of 24 characters: a
        ' 25-digit string is False, and so is an empty one.
        IsTelNumber = CType(IsDialNumber(S), Boolean)

        If Len(S) > 24 Then IsTelNumber = False
    End Function

    '   ************************************************************
    '       機能：Hex で２ケタ表示
    '       引数：表示する変数
    '     返り値：string
    '       補足：
    '   ************************************************************
    Public Function Hex2(ByRef Value As Byte) As String
        '       Hex変換を行った時の０表示を２ケタで行える
        '       FC     -> "FC"
        '       0A     -> "0A"
        '       2C     -> "2C"
        Hex2 = Right("0" & Hex(Value), 2)
    End Function

    ''' <summary>
    ''' Undoes ConvChar2Num for the letters it produces: A becomes '*', B becomes '#', C becomes
    ''' ','. The first F ends the result, and D, E and digits are copied as they are. For example,
    ''' the Hex2 text of the bytes that TelNoToByteArray builds for "123" is "12", "3F", "FF", and
    ''' joined together they give "123" here.
    ''' </summary>
    Public Function DialNum2DialStr(ByRef S As String) As String
        Dim resNum As Short
        Dim resStr As String

        resStr = ""

        For resNum = 1 To Len(S)
            If Mid(S, resNum, 1) = "A" Then
                resStr = resStr & "*"
            ElseIf Mid(S, resNum, 1) = "B" Then
                resStr = resStr & "#"
            ElseIf Mid(S, resNum, 1) = "C" Then
                resStr = resStr & ","
            ElseIf Mid(S, resNum, 1) = "F" Then
                Exit For
            Else
                resStr = resStr & Mid(S, resNum, 1)
            End If
        Next resNum

        Return resStr
    End Function

    Public Function IsQCastThisCenterDial(ByRef strCenter As String) As Boolean
        ' True when the text starts with "D9", the code that ConvAStrToCmd produces for an "S"
        ' token.
        IsQCastThisCenterDial = Left(strCenter, 2) = "D9"
    End Function

    ''' <summary>
    ''' Turns a token array back into a procedure string. "A" tokens add their text after the
    ''' letter, "T" tokens add time codes, the single letters N, O, R, F, M and S become D4 to D9,
    ''' and unknown tokens are skipped. ConvCmdToAStr produces the opposite split.
    ''' </summary>
    Public Function ConvAStrToCmd(ByRef asCmd() As String) As String
        Dim i, j As Short
        Dim sCmd As String

        sCmd = ""
        For i = 0 To UBound(asCmd)
            If Mid(asCmd(i), 1, 1) = "A" Then
                sCmd = sCmd & Mid(asCmd(i), 2)

            ElseIf Mid(asCmd(i), 1, 1) = "T" Then
                ' The implicit conversion of the number text relies on Option Strict Off. A bare
                ' "T" gives "", which cannot be converted to Short and raises an error.
                j = Mid(asCmd(i), 2)
                ' The count is split greedily into D2 for 10, D1 for 5 and D0 for 1. For example,
                ' T17 gives D2 (7 left), then D1 (2 left), then D0 and D0, which is "D2D1D0D0". T0
                ' adds nothing.
                Do While 0 < j
                    If 10 <= j Then
                        sCmd = sCmd & "D2"
                        j = j - 10
                    ElseIf 5 <= j Then
                        sCmd = sCmd & "D1"
                        j = j - 5
                    Else
                        sCmd = sCmd & "D0"
                        j = j - 1
                    End If
                Loop

            ElseIf Mid(asCmd(i), 1, 1) = "N" Then
                sCmd = sCmd & "D4"
            ElseIf Mid(asCmd(i), 1, 1) = "O" Then
                sCmd = sCmd & "D5"
            ElseIf Mid(asCmd(i), 1, 1) = "R" Then
                sCmd = sCmd & "D6"
            ElseIf Mid(asCmd(i), 1, 1) = "F" Then
                sCmd = sCmd & "D7"
            ElseIf Mid(asCmd(i), 1, 1) = "M" Then
                sCmd = sCmd & "D8"
            ElseIf Mid(asCmd(i), 1, 1) = "S" Then
                sCmd = sCmd & "D9"
            End If
        Next i

        ConvAStrToCmd = sCmd
    End Function

    ''' <summary>
    ''' Splits a procedure string into tokens. For example, "12D1D0D4F" gives {"A12", "T6", "N"},
    ''' and ConvAStrToCmd turns that back into "12D1D0D4". Reading stops at the first F or at the
    ''' end of the text.
    ''' </summary>
    Public Sub ConvCmdToAStr(ByRef asCmd() As String, ByRef sCmd As String)
        ' asCmd always starts with one slot. Empty input therefore returns a single element that
        ' was never assigned, not an empty array.
        ReDim asCmd(0)
        Dim sM As String
        Dim sR As String
        Dim iM As Short
        Dim iT As Short
        Dim lp As Short

        '   AtoZ まで
        sR = ""
        iT = 0
        lp = 0

        Do
            sM = Mid(sCmd, lp + 1, 1)
            '   D? ?は電話問い合わせの1文字
            If sM = "D" Then
                '   D
                lp = lp + 1
                ' Only the character right after "D" is looked at. D3 and unknown pairs add
                ' nothing, and lp skips past them.
                sM = Mid(sCmd, lp + 1, 1)
                ' Consecutive D0, D1 and D2 add 1, 5 and 10 into one running total, so "D2D1D0"
                ' becomes a single "T16" token. Pending literal text is flushed first, which keeps
                ' the tokens in input order.
                If sM = "0" Then
                    If sR <> "" Then
                        ReDim Preserve asCmd(iM)
                        asCmd(iM) = "A" & sR
                        iM = iM + 1
                        sR = ""
                    End If
                    iT = iT + 1
                ElseIf sM = "1" Then
                    If sR <> "" Then
                        ReDim Preserve asCmd(iM)
                        asCmd(iM) = "A" & sR
                        iM = iM + 1
                        sR = ""
                    End If
                    iT = iT + 5
                ElseIf sM = "2" Then
                    If sR <> "" Then
                        ReDim Preserve asCmd(iM)
                        asCmd(iM) = "A" & sR
                        iM = iM + 1
                        sR = ""
                    End If
                    iT = iT + 10
                ElseIf sM = "4" _
                    Or sM = "5" _
                    Or sM = "6" _
                    Or sM = "7" _
                    Or sM = "8" _
                    Or sM = "9" _
                Then
                    ' A command letter first flushes the pending time and then the pending literal
                    ' text, so "D0D4" gives {"T1", "N"}.
                    If iT <> 0 Then
                        ReDim Preserve asCmd(iM)
                        asCmd(iM) = "T" & iT
                        iM = iM + 1
                        iT = 0
                    End If
                    If sR <> "" Then
                        ReDim Preserve asCmd(iM)
                        asCmd(iM) = "A" & sR
                        iM = iM + 1
                        sR = ""
                    End If
                    ReDim Preserve asCmd(iM)

                    If sM = "4" Then
                        asCmd(iM) = "N"
                    ElseIf sM = "5" Then
                        asCmd(iM) = "O"
                    ElseIf sM = "6" Then
                        asCmd(iM) = "R"
                    ElseIf sM = "7" Then
                        asCmd(iM) = "F"
                    ElseIf sM = "8" Then
                        asCmd(iM) = "M"
                    ElseIf sM = "9" Then
                        asCmd(iM) = "S"
                    End If
                    iM = iM + 1
                End If
            ElseIf sM = "E" _
                Then
            ElseIf sM = "F" _
                Or sM = "" _
                Then

                ' 終端か、変な文字にきたら終わり
                If iT <> 0 Then
                    ' F or the end of the text flushes the pending time and then the pending text,
                    ' and stops. An "E" is skipped without effect, and any characters after the
                    ' first F are never read.
                    ReDim Preserve asCmd(iM)
                    asCmd(iM) = "T" & iT
                    iM = iM + 1
                End If

                If sR <> "" Then
                    ReDim Preserve asCmd(iM)
                    asCmd(iM) = "A" & sR
                End If

                Exit Do

            Else

                ' Any other character flushes the pending time before it joins the literal text. A
                ' string like "D0D012" therefore yields {"T2", "A12"}.
                If iT <> 0 Then
                    ReDim Preserve asCmd(iM)
                    asCmd(iM) = "T" & iT
                    iM = iM + 1
                    iT = 0
                End If

                sR = sR & sM
            End If
            lp = lp + 1
        Loop
    End Sub

    ''' <summary>
    ''' Produces the same tokens as ConvCmdToAStr, but into a CStringList that is cleared first. The
    ''' difference is that characters outside the D pairs are kept only when IsDialNumber accepts
    ''' them, so "1X2F" gives {"A12"}.
    ''' </summary>
    Public Sub ConvCmdToStringList(ByRef SList As CStringList, ByRef sCmd As String)
        Dim sM As String
        Dim sR As String
        Dim iT As Short
        Dim lp As Short

        '   AtoZ まで
        SList.Clear()
        sR = ""
        iT = 0
        lp = 0

        Do
            sM = Mid(sCmd, lp + 1, 1)
            '   D? ?は電話問い合わせの1文字
            If sM = "D" Then
                '   D
                lp = lp + 1
                sM = Mid(sCmd, lp + 1, 1)
                If sM = "0" Then
                    If sR <> "" Then
                        SList.Add("A" & sR)
                        sR = ""
                    End If
                    iT = iT + 1
                ElseIf sM = "1" Then
                    If sR <> "" Then
                        SList.Add("A" & sR)
                        sR = ""
                    End If
                    iT = iT + 5
                ElseIf sM = "2" Then
                    If sR <> "" Then
                        SList.Add("A" & sR)
                        sR = ""
                    End If
                    iT = iT + 10
                ElseIf sM = "4" _
                    Or sM = "5" _
                    Or sM = "6" _
                    Or sM = "7" _
                    Or sM = "8" _
                    Or sM = "9" _
                Then
                    If iT <> 0 Then
                        SList.Add("T" & iT)
                        iT = 0
                    End If
                    If sR <> "" Then
                        SList.Add("A" & sR)
                        sR = ""
                    End If

                    If sM = "4" Then
                        SList.Add("N")
                    ElseIf sM = "5" Then
                        SList.Add("O")
                    ElseIf sM = "6" Then
                        SList.Add("R")
                    ElseIf sM = "7" Then
                        SList.Add("F")
                    ElseIf sM = "8" Then
                        SList.Add("M")
                    ElseIf sM = "9" Then
                        SList.Add("S")
                    End If
                End If
            ElseIf sM = "E" _
                Then
            ElseIf sM = "F" _
                Or sM = "" _
                Then

                ' 終端か、変な文字にきたら終わり
                If iT <> 0 Then
                    SList.Add("T" & iT)
                End If

                If sR <> "" Then
                    SList.Add("A" & sR)
                End If

                Exit Do

            Else
                ' A rejected character is dropped, and any pending time total is left to merge
                ' with the next D0, D1 or D2.
                If IsDialNumber(sM) Then
                    If iT <> 0 Then
                        SList.Add("T" & iT)
                        iT = 0
                    End If
                    sR = sR & sM
                End If
            End If
            lp = lp + 1
        Loop
    End Sub

    ''' <summary>
    ''' Searches from index 1, so the entry at index 0 is never matched, and 0 also means not found.
    ''' The comparison goes through Object equality under Option Strict Off.
    ''' </summary>
    Public Function GetMailCenterIndex(ByRef sCmd As String) As Short
        Dim lp As Short
        For lp = 1 To G_slstCenterList.Count - 1
            If G_slstCenterList.GetObject_Renamed(lp) = sCmd Then Return lp
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Same search as GetMailCenterIndex, over G_slstAnswerList: a return of 0 covers both entry 0
    ''' and no match.
    ''' </summary>
    Public Function GetAnswerIndex(ByRef sCmd As String) As Short
        Dim lp As Short
        For lp = 1 To G_slstAnswerList.Count - 1
            If G_slstAnswerList.GetObject_Renamed(lp) = sCmd Then Return lp
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Recomputes the three summary flags from the per-target arrays. Only targets that have a
    ''' number count. Within this module the flags are derived only here, so after the per-target
    ''' settings change they hold stale values until this runs.
    ''' </summary>
    Public Sub MakeZenkaiTeidenTeiki()
        Dim lp As Integer
        udtWL21A20NowCfg.blnBlackOutCall = False
        ' A power-cut destination on either a voice target or an SMS target sets blnBlackOutCall.
        ' Both arrays have upper bound 6, so one loop covers both.
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnTeihuku(lp) Then
                udtWL21A20NowCfg.blnBlackOutCall = True
            End If
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" And udtWL21A20NowCfg.blnTeihukuSMS(lp) Then
                udtWL21A20NowCfg.blnBlackOutCall = True
            End If
        Next

        udtWL21A20NowCfg.blnAllOffCall = False
        ' All-off counts voice targets only. For example, target 2 with a number and
        ' blnZenkaijo(2) True makes blnAllOffCall True, even if every other target is False.
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnZenkaijo(lp) Then
                udtWL21A20NowCfg.blnAllOffCall = True
            End If
        Next

        ' The regular report counts SMS targets only.
        udtWL21A20NowCfg.blnRegularMail = False
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" And udtWL21A20NowCfg.blnTeikiSMS(lp) Then
                udtWL21A20NowCfg.blnRegularMail = True
            End If
        Next
    End Sub

    '通報先が1つもなければTrue
    Public Function ChkTuuhoChk(ByVal intNo As Integer) As Boolean
        ' True when voice target intNo has no destination at all, among inputs 1–8, all-off and
        ' power cut. intNo outside 0 to 6 raises an index error.
        If udtWL21A20NowCfg.blnIN1(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN2(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN3(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN4(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN5(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN6(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN7(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnIN8(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnZenkaijo(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnTeihuku(intNo) = True Then Return False
        Return True
    End Function
    '通報先が1つもなければTrue
    Public Function ChkTuuhoChkSMS(ByVal intNo As Integer) As Boolean
        ' The SMS counterpart: True when SMS target intNo has none of its ten destinations set.
        If udtWL21A20NowCfg.blnINSMS1(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS2(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS3(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS4(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS5(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS6(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS7(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnINSMS8(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnTeikiSMS(intNo) = True Then Return False
        If udtWL21A20NowCfg.blnTeihukuSMS(intNo) = True Then Return False
        Return True
    End Function

    '   未設定のものがある場合１を返す
    Public Function ChkSettingNew() As Short
        ' Returns 1 for the first voice target that has a number but no destination, which ends
        ' the search at once. Otherwise returns 2 if some SMS target has a number but no
        ' destination, and 0 when every numbered target has at least one destination.
        Dim lp As Integer
        ChkSettingNew = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" Then
                If ChkTuuhoChk(lp) Then
                    ChkSettingNew = 1
                    Exit Function
                End If
            End If
        Next

        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" Then
                If ChkTuuhoChkSMS(lp) Then
                    ChkSettingNew = 2
                    Exit For
                End If
            End If
        Next
    End Function

    '   未設定のものがある場合を返す
    Public Function ChkSMSMess() As String
        ' Walks the SMS targets in order and, within each target, the events in the order below.
        ' It returns the label of the first assigned event whose message slot is empty, or "" when
        ' none is found. Targets without a number are skipped.
        Dim i As Integer
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(i) <> "" Then
                If udtWL21A20NowCfg.blnINSMS1(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(1) = "" Then
                        Return "入力１"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS2(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(2) = "" Then
                        Return "入力２"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS3(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(3) = "" Then
                        Return "入力３"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS4(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(4) = "" Then
                        Return "入力４"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS5(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(5) = "" Then
                        Return "入力５"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS6(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(6) = "" Then
                        Return "入力６"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS7(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(7) = "" Then
                        Return "入力７"
                    End If
                End If
                If udtWL21A20NowCfg.blnINSMS8(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(8) = "" Then
                        Return "入力８"
                    End If
                End If
                If udtWL21A20NowCfg.blnTeikiSMS(i) Then
                    ' The regular report reads message slot 10 and power cut reads slot 9, the
                    ' reverse of the order in which they are tested.
                    If udtWL21A20NowCfg.strSettenInputMsg(10) = "" Then
                        Return GSTR_REGULARMAIL
                    End If
                End If
                If udtWL21A20NowCfg.blnTeihukuSMS(i) Then
                    If udtWL21A20NowCfg.strSettenInputMsg(9) = "" Then
                        Return "停電・復電"
                    End If
                End If
            End If
        Next
        Return ""
    End Function

    '   未設定のものがある場合を返す
    Public Function ChkSMSMess2() As String
        ' Passes each non-empty text to ChgMojiToKuten and returns a label for the first one it
        ' reports as failing. The order is alarm header, clear header, location, then message
        ' slots from LBound upward. Empty texts are never checked, and "" means every text passed.
        Dim NG As Boolean
        Dim StrK As String

        '   応答メッセージ 警報発生
        NG = udtWL21A20NowCfg.strKeihouOnHd <> ""
        If NG Then
            StrK = ""
            ' StrK receives the converted text but is not used. Only the Boolean result matters
            ' here.
            NG = Not ChgMojiToKuten(udtWL21A20NowCfg.strKeihouOnHd, StrK)
        End If
        If NG Then
            Return "警報発生"
        End If

        '   応答メッセージ 警報解除
        NG = udtWL21A20NowCfg.strKeihouOffHd <> ""
        If NG Then
            StrK = ""
            NG = Not ChgMojiToKuten(udtWL21A20NowCfg.strKeihouOffHd, StrK)
        End If
        If NG Then
            Return "警報解除"
        End If

        '   応答メッセージ 所在地
        NG = udtWL21A20NowCfg.strSyozaiti <> ""
        If NG Then
            StrK = ""
            NG = Not ChgMojiToKuten(udtWL21A20NowCfg.strSyozaiti, StrK)
        End If
        If NG Then
            Return "所在地"
        End If

        '   応答メッセージ 入力情報
        For indx As Integer = LBound(udtWL21A20NowCfg.strSettenInputMsg) To UBound(udtWL21A20NowCfg.strSettenInputMsg)
            Dim MsgStr As String
            If udtWL21A20NowCfg.strSettenInputMsg(indx) <> "" Then
                MsgStr = udtWL21A20NowCfg.strSettenInputMsg(indx)
                StrK = ""
                NG = Not ChgMojiToKuten(MsgStr, StrK)
                If NG Then
                    Select Case indx
                        ' Input labels use full-width digits: a failure in slot 3 gives "入力" &
                        ' StrConv("3", vbWide), which is "入力３".
                        Case 1 To SETTEN_MAX_NUM   '   入力１～８
                            Return "入力" & StrConv(CStr(indx), vbWide)
                        Case SETTEN_MAX_NUM + 1   '   停電復電
                            Return "停電・復電"
                        Case SETTEN_MAX_NUM + 2   '   定期通報
                            Return GSTR_REGULARMAIL
                    End Select
                    ' A failure in slot 0, 11 or 12 has no label and returns "", the same value as
                    ' success.
                    Return ""
                End If
            End If
        Next indx
        Return ""
    End Function

    '   通報先が1件も設定されていない場合-1、設定されている場合0を返す
    Public Function ChkTelSetting() As Short
        ' Returns -1 when no voice or SMS number is set at all. When mail use is on, it returns 0
        ' at once, without looking at the numbers.
        Dim lp As Integer
        ChkTelSetting = -1

        If udtWL21A20NowCfg.blnMailSiyou = True Then
            'メールを使用する場合今回は未対応
            ChkTelSetting = 0
            Exit Function
        End If

        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" Then
                ChkTelSetting = 0
                Exit Function
            End If
        Next

        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" Then
                ChkTelSetting = 0
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Requires the numbers in each list to be packed from slot 1 upward with no gaps. Scanning
    ''' down from slot 6, an empty slot below a filled one returns -1. For example, slot 1 empty and
    ''' slot 2 filled fails, while slots 1 and 2 filled with the rest empty passes. Both lists must
    ''' pass to get 0.
    ''' </summary>
    Public Function ChkTelSetting2() As Short
        Dim lp As Integer
        ChkTelSetting2 = -1

        Dim f As Boolean
        f = False
        For lp = UBound(udtWL21A20NowCfg.strTelNumb) To 1 Step -1
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" Then
                f = True
            ElseIf f Then
                Exit Function
            End If
        Next

        f = False
        For lp = UBound(udtWL21A20NowCfg.strTelNumbSMS) To 1 Step -1
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" Then
                f = True
            ElseIf f Then
                Exit Function
            End If
        Next

        ChkTelSetting2 = 0
    End Function

    'ダイヤル種別にパルスが設定されている場合に
    'センター番号、通報先に*,#が入っていればエラー
    Public Function ChkDialSetting() As Short
        ' Only pulse dialing is checked. It returns -1 if either center number or any voice or SMS
        ' number contains '*' or '#', and commas are allowed. With any other dial type it returns
        ' 0.
        ChkDialSetting = -1
        If udtWL21A20NowCfg.intDialType <> WL21A20.PULSE_DIAL Then
            ChkDialSetting = 0
            Exit Function
        End If
        With WL21A20.udtWL21A20NowCfg
            If .strSMSCentorNum <> "" AndAlso (.strSMSCentorNum.Contains("*") OrElse .strSMSCentorNum.Contains("#")) Then Exit Function
            If .strMailCentorNum <> "" AndAlso (.strMailCentorNum.Contains("*") OrElse .strMailCentorNum.Contains("#")) Then Exit Function

            Dim lp As Integer
            For lp = 1 To UBound(.strTelNumb)
                If .strTelNumb(lp) <> "" AndAlso (.strTelNumb(lp).Contains("*") OrElse .strTelNumb(lp).Contains("#")) Then Exit Function
            Next

            For lp = 1 To UBound(.strTelNumbSMS)
                If .strTelNumbSMS(lp) <> "" AndAlso (.strTelNumbSMS(lp).Contains("*") OrElse .strTelNumbSMS(lp).Contains("#")) Then Exit Function
            Next

            ChkDialSetting = 0
        End With
    End Function

    'SMS通報設定をチェックする
    Public Function ChkSMS() As Short
        ' The 0 to TEIKI_HOUR_MAX range is checked first, so -2 can appear even when no target uses the
        ' regular report. The remaining checks, in order, apply only when an SMS target with a
        ' number has the regular report assigned: hours of 0 give -1, an empty procedure -3, and
        ' an empty center number -4.
        ChkSMS = 0
        Dim lp As Integer
        Dim f As Boolean
        f = False
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(lp) <> "" Then
                If udtWL21A20NowCfg.blnTeikiSMS(lp) Then
                    f = True
                    Exit For
                End If
            End If
        Next
        If (udtWL21A20NowCfg.intSMSTeikiJikan < 0 OrElse udtWL21A20NowCfg.intSMSTeikiJikan > TEIKI_HOUR_MAX) Then
            ChkSMS = -2  'SMS定期通報時間設定が不正
            Exit Function

        ElseIf f Then
            If udtWL21A20NowCfg.intSMSTeikiJikan = 0 Then
                ChkSMS = -1  'SMS定期通報時間設定==なし
                Exit Function

            ElseIf (udtWL21A20NowCfg.strSMSTuuhouTejyun = "") Then
                ChkSMS = -3  'SMS通報手順未設定
                Exit Function

            ElseIf (udtWL21A20NowCfg.strSMSCentorNum = "") Then
                ChkSMS = -4  'SMSセンター番号未設定
                Exit Function

            Else

            End If

        Else

        End If
    End Function

    'メール送信設定をチェックする
    Public Function ChkMail() As Short
        ' Applies only when mail use is on. Checks run in order and the first failure wins: empty
        ' identification code -1, code length other than 3 -2, empty procedure -3, empty center
        ' number -4. Mail off always gives 0.
        ChkMail = 0
        If udtWL21A20NowCfg.blnMailSiyou = True Then
            If udtWL21A20NowCfg.strMailSikibetuCode = "" Then
                ChkMail = -1  'メール送信識別コード未設定
                Exit Function
            ElseIf Len(udtWL21A20NowCfg.strMailSikibetuCode) <> 3 Then
                ChkMail = -2  '定期通報識別コードが不正
                Exit Function
            ElseIf (udtWL21A20NowCfg.strMailTuuhouTejyun = "") Then
                ChkMail = -3  'メール通報手順未設定
                Exit Function
            ElseIf (udtWL21A20NowCfg.strMailCentorNum = "") Then
                ChkMail = -4  'メールセンター番号未設定
                Exit Function
            Else
            End If
        Else
        End If
    End Function

    'SMS、メール以外の入力１枠に複数の番号が設定されていないチェック 
    Public Function ChkOnseiTelNo() As Integer
        ' Counts the voice targets that have a number and at least one destination, giving a value
        ' from 0 to 6. For example, two numbered targets, only one of which has a destination,
        ' gives 1.
        Dim lp As Integer
        ChkOnseiTelNo = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And Not ChkTuuhoChk(lp) Then
                ChkOnseiTelNo = ChkOnseiTelNo + 1
            End If
        Next
    End Function

    'SMS、メール以外の入力１枠に複数の番号が設定されていないチェック 
    Public Function ChkOnseiTelNo2() As Boolean
        ' True when any single event (input 1–8, all-off or power cut) is assigned to more than
        ' one numbered voice target. The counter restarts for each event, so targets 1 and 3 both
        ' ticking input 2 gives True, while target 1 on input 1 and target 3 on input 2 gives
        ' False.
        Dim lp As Integer
        Dim cnt As Integer
        ChkOnseiTelNo2 = False
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN1(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN2(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN3(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN4(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN5(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN6(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN7(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnIN8(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnZenkaijo(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit Function
                End If
            End If
        Next
        cnt = 0
        For lp = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
            If udtWL21A20NowCfg.strTelNumb(lp) <> "" And udtWL21A20NowCfg.blnTeihuku(lp) Then
                cnt = cnt + 1
                If cnt > 1 Then
                    ChkOnseiTelNo2 = True
                    Exit For
                End If
            End If
        Next
    End Function

    'SMS通報入力の設定チェック
    Public Function ChkSMSTelNo() As Boolean
        ' Returns True at the first numbered SMS target that has any destination. Because Not
        ' binds tighter than Or, the condition reads as "not all of input 1–8 and regular report
        ' are False" or "power cut is set", which together cover all ten flags.
        Dim i As Integer
        ChkSMSTelNo = False
        For i = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(i) <> "" Then
                If Not (udtWL21A20NowCfg.blnINSMS1(i) = False And udtWL21A20NowCfg.blnINSMS2(i) = False _
                And udtWL21A20NowCfg.blnINSMS3(i) = False And udtWL21A20NowCfg.blnINSMS4(i) = False _
                And udtWL21A20NowCfg.blnINSMS5(i) = False And udtWL21A20NowCfg.blnINSMS6(i) = False _
                And udtWL21A20NowCfg.blnINSMS7(i) = False And udtWL21A20NowCfg.blnINSMS8(i) = False _
                And udtWL21A20NowCfg.blnTeikiSMS(i) = False) _
                Or udtWL21A20NowCfg.blnTeihukuSMS(i) Then
                    ChkSMSTelNo = True
                    Exit For
                End If
            End If
        Next
    End Function
End Module

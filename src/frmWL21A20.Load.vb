' Prepares the WhiteLock21A20 settings form when it loads. Load first forces the edited device
' type G_intEditWlType to WL21A20A or WL21A20D. ReadSettings and the list readers then take the
' dial command strings and the center, answer, provider and ignore lists from the configuration
' INI file, picking an A or D section by that type where the two differ. Load then fills the guide
' labels and the periodic-SMS combo, gathers the numbered designer controls into arrays and gives
' each array one shared set of event handlers. IsUpdateControls is held False from before
' ReadSettings until ResetConfigData, ViewSetData and WL21A20CfgCopy have run, and only after that
' is the tab view refreshed through TabControl1_Click.
Partial Class frmWL21A20
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    ''' <summary>
    ''' Replaces M_slstLimitHelp with a new CStringList while IsUpdateControls is held False, then
    ''' puts the flag back to whatever the caller had.
    ''' </summary>
    Private Sub ReadMojiLimit()
        Dim objWLIni As New Cls_Ini
        Dim blnIsUpdateControls As Boolean

        objWLIni.Path = GetCfgFileName()
        objWLIni.Read()
        objWLIni.Section = "文字数制限"

        ' The previous value is saved rather than forced back to True: Load calls this while the
        ' flag is already False, so restoring leaves it False until Load itself sets it True at
        ' the end.
        blnIsUpdateControls = IsUpdateControls
        IsUpdateControls = False

        M_slstLimitHelp = New CStringList()

        IsUpdateControls = blnIsUpdateControls

    End Sub
#End Region
#Region "Windows フォーム デザイナーで使用されるコード "
    ''' <summary>
    ''' Builds the caption from a fixed title, prefixed with the edited file name when there is one;
    ''' for example G_strEditFileName "site1.cfg" gives "site1.cfg - 非常通報装置 WhiteLock21A20の設定", and
    ''' an empty name gives the bare title.
    ''' </summary>
    Private Sub SetTitleBar()
        Dim strTitleBar As String

        strTitleBar = "非常通報装置 WhiteLock21A20の設定"
        If G_strEditFileName <> "" Then
            strTitleBar = G_strEditFileName & " - " & strTitleBar
        End If
        Me.Text = strTitleBar

    End Sub

    ''' <summary>
    ''' Each call opens and reads the configuration file with its own Cls_Ini object instead of
    ''' sharing one with ReadMojiLimit or the list readers.
    ''' </summary>
    Private Sub ReadSettings()
        Dim objWLIni As New Cls_Ini
        Dim strSection As String

        objWLIni.Path = GetCfgFileName()
        objWLIni.Read()

        ' WL21A20A reads "手順文字列Ａ"; every other type, which after the check in Load means
        ' WL21A20D, reads "手順文字列Ｄ". If neither key is in that section, both commands are left as
        ' empty strings.
        strSection = IIf(G_intEditWlType = WL21A20A, "手順文字列Ａ", "手順文字列Ｄ")
        objWLIni.Section = strSection
        M_sFreeTelCommand = objWLIni.GetString("タダ電通報", "")
        M_sToneModemCommand = objWLIni.GetString("トーンモデム", "")

    End Sub

    ''' <summary>
    ''' The lists below are read from the configuration INI file, the Ａ or Ｄ section by
    ''' G_intEditWlType as in ReadSettings. Each key is an entry's name and its value the entry's data.
    ''' </summary>
    Private Sub ReadMailCenterList()
        ' The center list switches between the A and D sections, but the center notes on the next
        ' line come from one section for both device types.
        G_slstCenterList = ReadCfgList(IIf(G_intEditWlType = WL21A20A, GSTR_CENTER_INFO_A_SECTION, GSTR_CENTER_INFO_D_SECTION))
        G_slstCenterNotes = ReadCfgList(GSTR_CENTER_NOTES_SECTION)
    End Sub

    Private Sub ReadAnswerList()
        ' Unlike the center notes, both the answer list and its notes switch between the A and D
        ' sections.
        G_slstAnswerList = ReadCfgList(IIf(G_intEditWlType = WL21A20A, GSTR_ANSWER_INFO_A_SECTION, GSTR_ANSWER_INFO_D_SECTION))
        G_slstAnswerNotes = ReadCfgList(IIf(G_intEditWlType = WL21A20A, GSTR_ANSWER_NOTES_A_SECTION, GSTR_ANSWER_NOTES_D_SECTION))
    End Sub

    ''' <summary>
    ''' The provider list and the provider telephone-number list are read from the same sections
    ''' whatever the device type.
    ''' </summary>
    Private Sub ReadProviderList()
        M_slstProvider = ReadCfgList(GSTR_CORP_INFO_SECTION)
        M_slstProvCenter = ReadCfgList(GSTR_TEL_NUMBER_SECTION)
    End Sub

    ''' <summary>
    ''' Each key is a number (its last eight digits) that cannot be registered.
    ''' </summary>
    Private Sub ReadIngoreList()
        ' One section serves both device types, and the result goes to a global list, not a form
        ' field.
        G_slstIgnoreList = ReadCfgList(GSTR_IGNORE_NUMBER_SECTION)
    End Sub

    Private Sub FrmWL21A20_Activated(eventSender As Object, eventArgs As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub FrmWL21A20_KeyDown(eventSender As Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData packs the modifier flags above bit 16, so integer division by &H10000 leaves
        ' just those bits: Shift gives 1, Control gives 2, Alt gives 4, and Ctrl+Shift gives 3.
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' デバック作業用ウィンドウ

        Select Case KeyCode
            Case System.Windows.Forms.Keys.D
                ' Only the Control and Shift flags are tested, so Ctrl+Shift+Alt+D also opens
                ' FrmDontShow.
                If eventArgs.Control And eventArgs.Shift Then
                    FrmDontShow.Show()
                End If
        End Select

    End Sub

    ' UPGRADE_WARNING: Form event frmWL21A20.Load はいくつかの警告が表示される可能性がある拡張機能を持っています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub FrmWL21A20_Load(eventSender As Object, eventArgs As System.EventArgs) Handles MyBase.Load
        Dim lngRow As Integer
        Dim iIdx As Int16

        ' These Initialize calls on the input controls run before the device type is checked and
        ' before any settings or lists are read.
        txtJidouNoIn.Initialize()
        chkINSMS1In.Initialize()
        chkINSMS2In.Initialize()
        chkINSMS3In.Initialize()
        chkINSMS4In.Initialize()
        chkINSMS5In.Initialize()
        chkINSMS6In.Initialize()
        chkINSMS7In.Initialize()
        chkINSMS8In.Initialize()
        chkTeikiSMSIn.Initialize()
        chkTeihukuSMSIN.Initialize()
        chkIN1In.Initialize()
        chkIN2In.Initialize()
        chkIN3In.Initialize()
        chkIN4In.Initialize()
        chkIN5In.Initialize()
        chkIN6In.Initialize()
        chkIN7In.Initialize()
        chkIN8In.Initialize()
        chkZenOrTeiIn.Initialize()
        chkTeihukuIN.Initialize()

        ' Only WL21A20A and WL21A20D are supported; anything else becomes WL21A20A. This has to
        ' happen before ReadSettings, which uses the type to choose its INI section, and before
        ' anything else in Load that reads G_intEditWlType.
        If G_intEditWlType <> WL21A20A _
       And G_intEditWlType <> WL21A20D Then
            G_intEditWlType = WL21A20A
        End If

        '------------------------------------------
        ' 設定開始
        '------------------------------------------

        ' コントロールの内容を更新
        IsUpdateControls = False

        ' 前回選択したタブ
        M_intPrevTab = 0

        ' 設定読み込み
        ReadSettings()

        'form caption
        SetTitleBar()

        ' メール情報(.ini)リスト作成
        ReadMailCenterList()

        ' 応答（返信）フォーマット情報(.ini)リスト作成
        ReadAnswerList()

        ' プロバイダ情報(.ini)リスト作成
        ReadProviderList()

        ' 移報抑制情報(.ini)リスト作成
        ReadIngoreList()
        ' 抑制メッセージのMAX LENを使っているかを表わす
        '　変数の初期化
        blnUseCmbMsgMaxLen = False

        ' sMes is reused as a scratch buffer: each label below gets its own freshly built text.
        Dim sMes As String

        ' メッセージ見出し
        sMes = vbNewLine & "本ソフトウェアは、非常通報装置 ( WhiteLock21A20 ) の"
        sMes = sMes & "動作設定を行います。"
        sMes = sMes & "設定の前に、WhiteLock21A20 本体、"
        sMes = sMes & "ＡＣアダプター、通信ケーブルを準備して下さい。" & vbNewLine
        ' Steps two and three below begin with full-width spaces so that they line up under the
        ' step list that starts on this line.
        sMes = sMes & "設定の手順：１．この画面の設定項目を入力、選択します。" _
             & vbNewLine


        sMes = sMes _
             & "　　　　　　　　２．画面上部のメニューから[通信ポート設定" & _
                   "(O)]を選択して通信ポートを決定します。" & vbNewLine
        sMes = sMes _
             & "　　　　　　　　３．メニューから[設定データ転送(R)]を選択" & _
                   "します。" & vbNewLine


        ' The guide text begins with a line break, because its first piece starts with vbNewLine.
        lblProsessMsg.Text = sMes


        ' 警告文言
        sMes = "通報先はSMS受信可能なドコモ携帯端末に限ります。"
        lblMessWarnInfoSMS.Text = sMes

        sMes = "ドコモ携帯端末でSMSを受信したときに表示されるメッセージ内容です"
        lblMessWarnInfo.Text = sMes

        ' This label only describes the SMS layout of header, location and alarm message joined by
        ' "。"; nothing in Load checks that the entries are full-width.
        sMes = "メッセージを受信したとき、「ヘッダー」+「。」+「所在地情報」" & _
               "+「。」+「警報メッセージ」+「。」のように表示されます。" & vbNewLine & _
               "メッセージはすべて全角文字で入力してください。"
        lblMessInfo.Text = sMes

        sMes = "下記の情報は動作設定の転送が終わった状態で、" & _
               "通報装置を運転状態にした後で本ソフトウェアを起動し本体から設定を読" & _
               "み込んだときに表示されます。"
        lblInfoInfo.Text = sMes

        ' 文字数制限を読み込む
        ReadMojiLimit()

        ' Clearing first keeps the list from doubling if this code runs again. Index 0 is the
        ' "none" entry and index i holds hour i; with TEIKI_HOUR_MAX of 3 the items would be
        ' SMS_TEIKI_NASI, 1, 2, 3. The hours are added as Int16 values, not strings.
        cmbSMSTeikiJikan.Items.Clear()
        cmbSMSTeikiJikan.Items.Add(SMS_TEIKI_NASI)
        For iIdx = 1 To TEIKI_HOUR_MAX
            cmbSMSTeikiJikan.Items.Add(iIdx)
        Next
        '   IO入力時の通報先 SMS
        ReDim chkIN1(5)
        ' ReDim chkIN1(5) makes six slots, 0 to 5, so each designer checkbox _n goes into slot
        ' n-1; the same layout is used for every checkbox group below.
        chkIN1(0) = chkIN1_1
        chkIN1(1) = chkIN1_2
        chkIN1(2) = chkIN1_3
        chkIN1(3) = chkIN1_4
        chkIN1(4) = chkIN1_5
        chkIN1(5) = chkIN1_6

        ReDim chkIN2(5)
        chkIN2(0) = chkIN2_1
        chkIN2(1) = chkIN2_2
        chkIN2(2) = chkIN2_3
        chkIN2(3) = chkIN2_4
        chkIN2(4) = chkIN2_5
        chkIN2(5) = chkIN2_6

        ReDim chkIN3(5)
        chkIN3(0) = chkIN3_1
        chkIN3(1) = chkIN3_2
        chkIN3(2) = chkIN3_3
        chkIN3(3) = chkIN3_4
        chkIN3(4) = chkIN3_5
        chkIN3(5) = chkIN3_6

        ReDim chkIN4(5)
        chkIN4(0) = chkIN4_1
        chkIN4(1) = chkIN4_2
        chkIN4(2) = chkIN4_3
        chkIN4(3) = chkIN4_4
        chkIN4(4) = chkIN4_5
        chkIN4(5) = chkIN4_6

        ReDim chkIN5(5)
        chkIN5(0) = chkIN5_1
        chkIN5(1) = chkIN5_2
        chkIN5(2) = chkIN5_3
        chkIN5(3) = chkIN5_4
        chkIN5(4) = chkIN5_5
        chkIN5(5) = chkIN5_6

        ReDim chkIN6(5)
        chkIN6(0) = chkIN6_1
        chkIN6(1) = chkIN6_2
        chkIN6(2) = chkIN6_3
        chkIN6(3) = chkIN6_4
        chkIN6(4) = chkIN6_5
        chkIN6(5) = chkIN6_6

        ReDim chkIN7(5)
        chkIN7(0) = chkIN7_1
        chkIN7(1) = chkIN7_2
        chkIN7(2) = chkIN7_3
        chkIN7(3) = chkIN7_4
        chkIN7(4) = chkIN7_5
        chkIN7(5) = chkIN7_6

        ReDim chkIN8(5)
        chkIN8(0) = chkIN8_1
        chkIN8(1) = chkIN8_2
        chkIN8(2) = chkIN8_3
        chkIN8(3) = chkIN8_4
        chkIN8(4) = chkIN8_5
        chkIN8(5) = chkIN8_6

        '   IO入力時の通報間隔
        ReDim chkZenOrTei(5)
        ' Same six-slot layout as the chkIN groups: chkZenOrTei_1 to _6 fill slots 0 to 5.
        chkZenOrTei(0) = chkZenOrTei_1
        chkZenOrTei(1) = chkZenOrTei_2
        chkZenOrTei(2) = chkZenOrTei_3
        chkZenOrTei(3) = chkZenOrTei_4
        chkZenOrTei(4) = chkZenOrTei_5
        chkZenOrTei(5) = chkZenOrTei_6

        ReDim chkTeihuku(5)
        chkTeihuku(0) = chkTeihuku_1
        chkTeihuku(1) = chkTeihuku_2
        chkTeihuku(2) = chkTeihuku_3
        chkTeihuku(3) = chkTeihuku_4
        chkTeihuku(4) = chkTeihuku_5
        chkTeihuku(5) = chkTeihuku_6

        '   入力チェック用に配列化
        '   IO入力時の通報先 SMS
        ReDim chkINSMS1(5)
        ' The chkINSMS groups are gathered in the same six-slot layout, and they get their own
        ' handlers below.
        chkINSMS1(0) = chkINSMS1_1
        chkINSMS1(1) = chkINSMS1_2
        chkINSMS1(2) = chkINSMS1_3
        chkINSMS1(3) = chkINSMS1_4
        chkINSMS1(4) = chkINSMS1_5
        chkINSMS1(5) = chkINSMS1_6

        ReDim chkINSMS2(5)
        chkINSMS2(0) = chkINSMS2_1
        chkINSMS2(1) = chkINSMS2_2
        chkINSMS2(2) = chkINSMS2_3
        chkINSMS2(3) = chkINSMS2_4
        chkINSMS2(4) = chkINSMS2_5
        chkINSMS2(5) = chkINSMS2_6

        ReDim chkINSMS3(5)
        chkINSMS3(0) = chkINSMS3_1
        chkINSMS3(1) = chkINSMS3_2
        chkINSMS3(2) = chkINSMS3_3
        chkINSMS3(3) = chkINSMS3_4
        chkINSMS3(4) = chkINSMS3_5
        chkINSMS3(5) = chkINSMS3_6

        ReDim chkINSMS4(5)
        chkINSMS4(0) = chkINSMS4_1
        chkINSMS4(1) = chkINSMS4_2
        chkINSMS4(2) = chkINSMS4_3
        chkINSMS4(3) = chkINSMS4_4
        chkINSMS4(4) = chkINSMS4_5
        chkINSMS4(5) = chkINSMS4_6

        ReDim chkINSMS5(5)
        chkINSMS5(0) = chkINSMS5_1
        chkINSMS5(1) = chkINSMS5_2
        chkINSMS5(2) = chkINSMS5_3
        chkINSMS5(3) = chkINSMS5_4
        chkINSMS5(4) = chkINSMS5_5
        chkINSMS5(5) = chkINSMS5_6

        ReDim chkINSMS6(5)
        chkINSMS6(0) = chkINSMS6_1
        chkINSMS6(1) = chkINSMS6_2
        chkINSMS6(2) = chkINSMS6_3
        chkINSMS6(3) = chkINSMS6_4
        chkINSMS6(4) = chkINSMS6_5
        chkINSMS6(5) = chkINSMS6_6

        ReDim chkINSMS7(5)
        chkINSMS7(0) = chkINSMS7_1
        chkINSMS7(1) = chkINSMS7_2
        chkINSMS7(2) = chkINSMS7_3
        chkINSMS7(3) = chkINSMS7_4
        chkINSMS7(4) = chkINSMS7_5
        chkINSMS7(5) = chkINSMS7_6

        ReDim chkINSMS8(5)
        chkINSMS8(0) = chkINSMS8_1
        chkINSMS8(1) = chkINSMS8_2
        chkINSMS8(2) = chkINSMS8_3
        chkINSMS8(3) = chkINSMS8_4
        chkINSMS8(4) = chkINSMS8_5
        chkINSMS8(5) = chkINSMS8_6

        ' SMS定時
        ReDim chkTeikiSMS(5)
        chkTeikiSMS(0) = chkTeikiSMS_1
        chkTeikiSMS(1) = chkTeikiSMS_2
        chkTeikiSMS(2) = chkTeikiSMS_3
        chkTeikiSMS(3) = chkTeikiSMS_4
        chkTeikiSMS(4) = chkTeikiSMS_5
        chkTeikiSMS(5) = chkTeikiSMS_6
        ' chkTeihukuSMS keeps the six-slot layout, zero-based like chkTeikiSMS above.
        ReDim chkTeihukuSMS(5)
        chkTeihukuSMS(0) = chkTeihukuSMS_1
        chkTeihukuSMS(1) = chkTeihukuSMS_2
        chkTeihukuSMS(2) = chkTeihukuSMS_3
        chkTeihukuSMS(3) = chkTeihukuSMS_4
        chkTeihukuSMS(4) = chkTeihukuSMS_5
        chkTeihukuSMS(5) = chkTeihukuSMS_6

        ' 通報先 SMS の配列
        ReDim lblTelNumSMS(5)
        ' The SMS number labels and text boxes are zero-based: lblTelNumSMS1 goes into slot 0.
        lblTelNumSMS(0) = lblTelNumSMS1
        lblTelNumSMS(1) = lblTelNumSMS2
        lblTelNumSMS(2) = lblTelNumSMS3
        lblTelNumSMS(3) = lblTelNumSMS4
        lblTelNumSMS(4) = lblTelNumSMS5
        lblTelNumSMS(5) = lblTelNumSMS6

        ReDim txtTelNumSMS(5)
        txtTelNumSMS(0) = txtTelNumSMS1
        txtTelNumSMS(1) = txtTelNumSMS2
        txtTelNumSMS(2) = txtTelNumSMS3
        txtTelNumSMS(3) = txtTelNumSMS4
        txtTelNumSMS(4) = txtTelNumSMS5
        txtTelNumSMS(5) = txtTelNumSMS6

        ' Frame2 is one-based: slot 0 is left as Nothing and _Frame2_1 to _6 fill slots 1 to 6, so
        ' any loop over the whole array must skip slot 0.
        ReDim Frame2(6)
        Frame2(1) = _Frame2_1
        Frame2(2) = _Frame2_2
        Frame2(3) = _Frame2_3
        Frame2(4) = _Frame2_4
        Frame2(5) = _Frame2_5
        Frame2(6) = _Frame2_6

        ReDim Picture1(2)
        ' Picture1 is the only array here that uses slot 0 as well: slots 0 to 2 are all filled.
        Picture1(0) = _Picture1_0
        Picture1(1) = _Picture1_1
        Picture1(2) = _Picture1_2
        ReDim lblMes(12)
        ' lblMes, lblMojiSuu and txtMessage are one-based like Frame2: slots 1 to 12 hold the
        ' numbered controls and slot 0 stays Nothing.
        lblMes(1) = _lblMes_1
        lblMes(2) = _lblMes_2
        lblMes(3) = _lblMes_3
        lblMes(4) = _lblMes_4
        lblMes(5) = _lblMes_5
        lblMes(6) = _lblMes_6
        lblMes(7) = _lblMes_7
        lblMes(8) = _lblMes_8
        lblMes(9) = _lblMes_9
        lblMes(10) = _lblMes_10
        lblMes(11) = _lblMes_11
        lblMes(12) = _lblMes_12
        ReDim lblMojiSuu(12)
        lblMojiSuu(1) = _lblMojiSuu_1
        lblMojiSuu(2) = _lblMojiSuu_2
        lblMojiSuu(3) = _lblMojiSuu_3
        lblMojiSuu(4) = _lblMojiSuu_4
        lblMojiSuu(5) = _lblMojiSuu_5
        lblMojiSuu(6) = _lblMojiSuu_6
        lblMojiSuu(7) = _lblMojiSuu_7
        lblMojiSuu(8) = _lblMojiSuu_8
        lblMojiSuu(9) = _lblMojiSuu_9
        lblMojiSuu(10) = _lblMojiSuu_10
        lblMojiSuu(11) = _lblMojiSuu_11
        lblMojiSuu(12) = _lblMojiSuu_12
        ReDim txtMessage(12)
        txtMessage(1) = _txtMessage_1
        txtMessage(2) = _txtMessage_2
        txtMessage(3) = _txtMessage_3
        txtMessage(4) = _txtMessage_4
        txtMessage(5) = _txtMessage_5
        txtMessage(6) = _txtMessage_6
        txtMessage(7) = _txtMessage_7
        txtMessage(8) = _txtMessage_8
        txtMessage(9) = _txtMessage_9
        txtMessage(10) = _txtMessage_10
        txtMessage(11) = _txtMessage_11
        txtMessage(12) = _txtMessage_12

        ' The loop starts at 1 to skip the empty slot 0. All twelve message boxes share the same
        ' TextChanged and Enter handlers, so the sender argument is the only thing that tells them
        ' apart.
        For iIdx = 1 To 12
            AddHandler txtMessage(iIdx).TextChanged, AddressOf TxtMessage_textChanged
            AddHandler txtMessage(iIdx).Enter, AddressOf TxtMessage_Enter
        Next iIdx

        ' txtTelNum is one-based as well: slots 1 to 6 are filled and slot 0 stays Nothing.
        ReDim txtTelNum(6)
        txtTelNum(1) = _txtTelNum_1
        txtTelNum(2) = _txtTelNum_2
        txtTelNum(3) = _txtTelNum_3
        txtTelNum(4) = _txtTelNum_4
        txtTelNum(5) = _txtTelNum_5
        txtTelNum(6) = _txtTelNum_6

        ' The bound is WL21A20_TEL_MAXNUM rather than 6. If that constant is larger than 6, Load
        ' raises IndexOutOfRangeException here; if it is smaller, the higher boxes get no
        ' handlers.
        For iIdx = 1 To WL21A20_TEL_MAXNUM
            AddHandler txtTelNum(iIdx).Leave, AddressOf TxtTelNum_Leave
            AddHandler txtTelNum(iIdx).TextChanged, AddressOf TxtTelNum_TextChanged
        Next iIdx

        '-----------------------------------
        '   起動時に配列をまとめておく
        '-----------------------------------
        '   IO入力時の通報先 SMS
        For lngRow = 0 To chkIN1.Length - 1
            ' These groups are zero-based and fully filled, so 0 to Length - 1 covers all six
            ' boxes. Each group has its own handler, shared by its six boxes.
            AddHandler chkIN1(lngRow).CheckedChanged, AddressOf ChkIN1_CheckedChanged
        Next
        For lngRow = 0 To chkIN2.Length - 1
            AddHandler chkIN2(lngRow).CheckedChanged, AddressOf ChkIN2_CheckedChanged
        Next
        For lngRow = 0 To chkIN3.Length - 1
            AddHandler chkIN3(lngRow).CheckedChanged, AddressOf ChkIN3_CheckedChanged
        Next
        For lngRow = 0 To chkIN4.Length - 1
            AddHandler chkIN4(lngRow).CheckedChanged, AddressOf ChkIN4_CheckedChanged
        Next
        For lngRow = 0 To chkIN5.Length - 1
            AddHandler chkIN5(lngRow).CheckedChanged, AddressOf ChkIN5_CheckedChanged
        Next
        For lngRow = 0 To chkIN6.Length - 1
            AddHandler chkIN6(lngRow).CheckedChanged, AddressOf ChkIN6_CheckedChanged
        Next
        For lngRow = 0 To chkIN7.Length - 1
            AddHandler chkIN7(lngRow).CheckedChanged, AddressOf ChkIN7_CheckedChanged
        Next
        For lngRow = 0 To chkIN8.Length - 1
            AddHandler chkIN8(lngRow).CheckedChanged, AddressOf ChkIN8_CheckedChanged
        Next

        '   IO入力時の通報間隔
        For lngRow = 0 To chkZenOrTei.Length - 1
            AddHandler chkZenOrTei(lngRow).CheckedChanged, AddressOf ChkZenOrTei_CheckedChanged
        Next
        For lngRow = 0 To chkTeihuku.Length - 1
            AddHandler chkTeihuku(lngRow).CheckedChanged, AddressOf ChkTeihuku_CheckedChanged
        Next

        ' Each chkINSMS group is wired to its own CheckedChanged handler, in the same way as the
        ' chkIN groups.
        For lngRow = 0 To chkINSMS1.Length - 1
            AddHandler chkINSMS1(lngRow).CheckedChanged, AddressOf ChkINSMS1_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS2.Length - 1
            AddHandler chkINSMS2(lngRow).CheckedChanged, AddressOf ChkINSMS2_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS3.Length - 1
            AddHandler chkINSMS3(lngRow).CheckedChanged, AddressOf ChkINSMS3_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS4.Length - 1
            AddHandler chkINSMS4(lngRow).CheckedChanged, AddressOf ChkINSMS4_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS5.Length - 1
            AddHandler chkINSMS5(lngRow).CheckedChanged, AddressOf ChkINSMS5_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS6.Length - 1
            AddHandler chkINSMS6(lngRow).CheckedChanged, AddressOf ChkINSMS6_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS7.Length - 1
            AddHandler chkINSMS7(lngRow).CheckedChanged, AddressOf ChkINSMS7_CheckedChanged
        Next
        For lngRow = 0 To chkINSMS8.Length - 1
            AddHandler chkINSMS8(lngRow).CheckedChanged, AddressOf ChkINSMS8_CheckedChanged
        Next
        ' SMS定時
        For lngRow = 0 To chkTeikiSMS.Length - 1
            AddHandler chkTeikiSMS(lngRow).CheckedChanged, AddressOf ChkTeikiSMS_CheckedChanged
        Next
        For lngRow = 0 To chkTeihukuSMS.Length - 1
            AddHandler chkTeihukuSMS(lngRow).CheckedChanged, AddressOf ChkTeihukuSMS_CheckedChanged
        Next
        ' The SMS number boxes get TextChanged in this loop and Leave in the next, so both
        ' handlers are attached to every one of the six boxes.
        For lngRow = 0 To txtTelNumSMS.Length - 1
            AddHandler txtTelNumSMS(lngRow).TextChanged, AddressOf TxtTelNumSMS_TextChanged
        Next

        For lngRow = 0 To txtTelNumSMS.Length - 1
            AddHandler txtTelNumSMS(lngRow).Leave, AddressOf TxtTelNumSMS_Leave
        Next

        ' Ｍ線番号が入力された
        ' 以下、NumericUpDownコントロールにて処理
        ReDim nudIN(7)
        ' Slots 0 to 7 hold nudIN1 to nudIN8, and all eight share one Leave handler and one
        ' ValueChanged handler.
        nudIN(0) = nudIN1
        nudIN(1) = nudIN2
        nudIN(2) = nudIN3
        nudIN(3) = nudIN4
        nudIN(4) = nudIN5
        nudIN(5) = nudIN6
        nudIN(6) = nudIN7
        nudIN(7) = nudIN8
        For lngRow = 0 To nudIN.Length - 1
            AddHandler nudIN(lngRow).Leave, AddressOf NudIN_Leave
            AddHandler nudIN(lngRow).ValueChanged, AddressOf NudIN_ValueChanged
        Next

        '   IN入力時の通報(AB接点監視)
        ReDim chkInAB(7)
        ' CheckStateChanged is used here instead of CheckedChanged. It also fires on moves between
        ' Checked and Indeterminate, which leave the Checked property unchanged.
        chkInAB(0) = chkInAB1
        chkInAB(1) = chkInAB2
        chkInAB(2) = chkInAB3
        chkInAB(3) = chkInAB4
        chkInAB(4) = chkInAB5
        chkInAB(5) = chkInAB6
        chkInAB(6) = chkInAB7
        chkInAB(7) = chkInAB8
        For lngRow = 0 To chkInAB.Length - 1
            AddHandler chkInAB(lngRow).CheckStateChanged, AddressOf ChkInAB_CheckStateChanged
        Next

        ' Tooltip 初期化
        Call SetToolTipText()

        ' 初期データ設定
        Call ResetConfigData()
        ' This runs only after every control array above is filled and its handlers attached. So
        ' any control change made by ResetConfigData or ViewSetData raises those handlers while
        ' IsUpdateControls is still False.
        Call ViewSetData()

        ' This runs after ViewSetData, so udtWL21A20NowCfg is passed with whatever the two calls
        ' above left in it, together with udtWL21A20OldCfg.
        Call WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)

        ' ControlをShowする
        IsUpdateControls = True

        ' TAB初期化
        Call TabControl1_Click(TabControl1, New System.EventArgs())

        ' These are cleared only after the TabControl1_Click call, so anything that handler reads
        ' from them still sees the values from before Load.
        useComName = ""
        useComNo = -1
    End Sub

#End Region
End Class

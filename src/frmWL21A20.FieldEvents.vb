' Handles user edits on the WL21A20 settings form. Each event handler copies a control's value
' into udtWL21A20NowCfg, often after a format check, and then calls UpdateControls to refresh the
' screen. ViewSetData is also called where a handler may change other configuration fields.
' Several text handlers test IsUpdateControls after validating and before storing, so nothing is
' written back while that flag is False. M_intNowMessage holds the message field that has focus
' and M_intPrevTab the last tab shown. Clearing a telephone number clears that destination's alarm
' flags, checking one mail release option clears the other, and the voice termination group shows
' its own tooltips through ToolTip2 and ToolTip3 while ToolTip1 is paused.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Partial Friend Class frmWL21A20
	Inherits System.Windows.Forms.Form
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'ファイル名      : frmWL21A20.frm
	'機能            : WL21A20設定プログラム設定画面処理
	'解説
	'
	'修正履歴        : 2002/04/12
	'参照            : 
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	'設定選択されているエディットメッセージ
	'前回のタブコントロールのタブの番号
	
	'チェックステータス保存用変数
    'ToolTip表示時間


    'SMS定期通報が定期通報なしというというテキスト
	'1997/09/26　ここから
	'1997/09/26　ここまで
	
	'コントロール配列

#Region "Windows フォーム デザイナで生成されたコード "
	
#End Region
    
    '***********************************************************
    'プロシージャ名  : Sub SetToolTipText()
    '機能            : ToolTipの設定をする
    '引き数          :
    '戻り値          :
    '解説            :
    '***********************************************************
    Private Sub SetToolTipText()
        ' Tooltip texts are built in strToolTipText and reused for a whole group of controls, so
        ' every telephone box or input checkbox in a loop shows the same text.
        Dim strToolTipText As String
        Dim intIndex As Short
        Dim ctlTemp As System.Windows.Forms.Control
        ToolTip1.SetToolTip(lblVersion, "設定を読み書きした時に得られる本体のチップバージョンを表示します")
        strToolTipText = "市外局番から電話番号を入力します。"
        strToolTipText = strToolTipText & "'-'(ﾊｲﾌﾝ)は入力不要です"
        strToolTipText = strToolTipText & vbCrLf & "最大桁数24桁。外線発信するときは取扱説明書を参照。"
        ' The telephone boxes run from 1 up to WL21A20_TEL_MAXNUM inclusive, so txtTelNum is used
        ' as a 1-based array here.
        For intIndex = 1 To WL21A20_TEL_MAXNUM
            ToolTip1.SetToolTip(txtTelNum(intIndex), strToolTipText)
        Next intIndex
        strToolTipText = "外部信号入力に接続する信号を選択します。"
        strToolTipText = strToolTipText & "a接点はチェック無し、b接点はチェックを入れます。"
        strToolTipText = strToolTipText & vbCrLf & "チェックを入れた信号は警報無しのとき、短絡状態でなければなりません"
        ' chkInAB is addressed 0-based: intIndex - 1 covers 0 to SETTEN_MAX_NUM - 1, so a limit of
        ' 8 gives indexes 0 to 7.
        For intIndex = 1 To SETTEN_MAX_NUM
            ToolTip1.SetToolTip(chkInAB(intIndex - 1), strToolTipText)
        Next intIndex
        strToolTipText = "入力信号が警報時に送信する内容、全角22文字以内で設定して下さい"
        ' Message boxes 1 to 8 share the alarm-input text, while 9 to 12 each get their own text
        ' below, so a new message box needs its own SetToolTip call here.
        ToolTip1.SetToolTip(txtMessage(1), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(3), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(5), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(7), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(2), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(4), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(6), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(8), strToolTipText)
        ToolTip1.SetToolTip(txtMessage(9), "停電及び復電(電源復帰)時に送信する内容、全角22文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtMessage(10), "定期通報で送信する内容、全角22文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtMessage(11), "復電の時、送信するﾒｯｾｰｼﾞ")
        ToolTip1.SetToolTip(txtMessage(12), "定期通報の時、送信するﾒｯｾｰｼﾞ")
        ToolTip1.SetToolTip(txtHassei, "警報発生時に文頭に付く文字、全角5文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtKaijo, "警報解除時に文頭に付く文字、全角5文字以内で設定して下さい")
        ToolTip1.SetToolTip(txtSyozaiti, "警報発生の所在地情報、全角20文字以内で設定して下さい")
        ' Every control inside GroupBox6 receives the same line-type text, whatever its kind.
        For Each ctlTemp In GroupBox6.Controls
            ToolTip1.SetToolTip(ctlTemp, "電話回線の種類を選択します。")
        Next ctlTemp
        ToolTip1.SetToolTip(chkKidou60sec, "起動時に６０秒間外部信号を無視する場合はチェックして下さい。")
        ToolTip1.SetToolTip(chkSMSKobetuKaijo, "個別解除通報する場合はチェックして下さい。")
        ToolTip1.SetToolTip(cmbSMSTeikiJikan, "定期通報する場合は、1～240を選択して下さい。")
        ToolTip1.SetToolTip(txtSMSTuuhouTejyun, "通報手順を入力します。通常は初期のまま変更しないでください。")
        ToolTip1.SetToolTip(txtSMSCentorNum, "センター番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。通常は初期のまま変更しないでください。" & vbCrLf & "外線発信するときは取扱説明書を参照してセンター番号を修正してください。")
        ToolTip1.SetToolTip(chkMailSiyou, "有料サービスです。使用する場合は申し込みが必要です。")
        ToolTip1.SetToolTip(txtMailSikibetuCode, "申し込みの際に発行された英数字大文字3桁を入力してください。")
        ToolTip1.SetToolTip(chkMailKobetuKaijo, "個別解除通報する場合はチェックして下さい。")
        ToolTip1.SetToolTip(chkMailZenKaijo, "全解除通報する場合はチェックして下さい。")
        ToolTip1.SetToolTip(txtMailTuuhouTejyun, "通報手順を入力します。通常は初期のまま変更しないでください。")
        ToolTip1.SetToolTip(txtMailCentorNum, "センター番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。通常は初期のまま変更しないでください。" & vbCrLf & "外線発信するときは取扱説明書を参照してセンター番号を修正してください。")
    End Sub

    
    '***********************************************************
    'プロシージャ名  : Function MakeMessage(ByRef Index As Short) As String
    '機能            : 指定されたIndexの音声メッセージ文字列設定を行う
    '引き数          : Index : メッセージの指定
    '戻り値          : 表示する音声メッセージ詳細
    '解説            : 
    '***********************************************************
    Private Function MakeMessage(ByRef Index As Short) As String
        Dim strTemp As String

        '全てのメッセージの音声メッセージを表示
        strTemp = ""
        ' The result is exactly strSettenInputMsg(Index), because it is appended to an empty
        ' string. Index is ByRef but is only read, so the caller's variable is unchanged.
        strTemp = strTemp & udtWL21A20NowCfg.strSettenInputMsg(Index)

        MakeMessage = strTemp
    End Function
    
    '***********************************************************
    'プロシージャ名  : Sub TabControl1_Click(...) Handles TabControl1.Click
    '機能            : タブコントロールのクリック操作を監視し、画面の状態を変更
    '引き数          : eventSender : クリックを操作することを行ったオブジェクト
    '                : eventArgs : イベント発生時呼び出し側から送信される情報を含むオブジェクト
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TabControl1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabControl1.Click
        Dim intTemp As Short
        Dim blnTemp As Boolean

        ' Each field is set to Off before Hiragana, so the Hiragana assignment is always a change
        ' of value. Because this runs on every tab click, the Japanese input mode is applied again
        ' whenever the user switches tabs.
        txtHassei.ImeMode = System.Windows.Forms.ImeMode.Off
        txtHassei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Off
        txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Off
        txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        ' Only txtMessage(1) to txtMessage(10) are reset here; txtMessage(11) and txtMessage(12)
        ' keep whatever mode they had.
        For intTemp = 1 To 10
            txtMessage(intTemp).ImeMode = System.Windows.Forms.ImeMode.Off
            txtMessage(intTemp).ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Next 

        'メッセージ設定タブの時、通報回線が設定されていないとき操作を抑制
        blnTemp = True
        ' Index 3 is the message settings tab. When entry is refused, the tab held in M_intPrevTab
        ' is selected again and the method returns before M_intPrevTab or any panel changes.
        If blnTemp = False And TabControl1.SelectedIndex = 3 Then
            Call MsgBox("SMSの通報先が設定されていないためメッセージの設定はできません")
            Call TabControl1.SelectTab(M_intPrevTab)
            Exit Sub
        End If

        ' Each tab index enables its own panel and brings it to the front. Indexes 1 and 3 use
        ' elements 0 and 2 of Picture1. An index outside 0 to 4 changes no panel but is still
        ' recorded below.
        Select Case TabControl1.SelectedIndex
            Case 0
                '全体設定タブ
                pnlZentai.Enabled = True
                Call pnlZentai.BringToFront()
            Case 1
                '音声メッセージタブ
                Picture1(0).Enabled = True
                Call Picture1(0).BringToFront()
            Case 2
                'SMS設定タブ
                pnlSMS.Enabled = True
                Call pnlSMS.BringToFront()
            Case 3

                '音声メッセージタブ
                M_intNowMessage = 0
                Picture1(2).Enabled = True
                Call Picture1(2).BringToFront()
            Case 4
                '確認タブ
                pnlKakuninn.Enabled = True
                Call pnlKakuninn.BringToFront()
        End Select

        ' Recorded after the panel switch, so a later refusal can return to this tab.
        M_intPrevTab = TabControl1.SelectedIndex

        '画面表示の更新
        UpdateControls()
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub TxtTelNum_Leave(...)
    '機能            : 電話番号が空のときは、その他の項目をすべてクリアする処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtTelNum_Leave(ByVal eventSender As System.Object, ByVal e As System.EventArgs)
        ' Index is the sender's position in txtTelNum, which is also the destination's slot in
        ' strTelNumb and in each flag array below.
        Dim Index As Short = Array.IndexOf(txtTelNum, eventSender)

        ' This reads the stored number, not the box text, so it sees the last value written by
        ' TxtTelNum_TextChanged. An empty number ends with all of that destination's IN1 to IN8,
        ' Zenkaijo and Teihuku flags False.
        If udtWL21A20NowCfg.strTelNumb(Index) = "" Then
            udtWL21A20NowCfg.blnIN1(Index) = False
            udtWL21A20NowCfg.blnIN2(Index) = False
            udtWL21A20NowCfg.blnIN3(Index) = False
            udtWL21A20NowCfg.blnIN4(Index) = False
            udtWL21A20NowCfg.blnIN5(Index) = False
            udtWL21A20NowCfg.blnIN6(Index) = False
            udtWL21A20NowCfg.blnIN7(Index) = False
            udtWL21A20NowCfg.blnIN8(Index) = False
            udtWL21A20NowCfg.blnZenkaijo(Index) = False
            udtWL21A20NowCfg.blnTeihuku(Index) = False
        End If

        ' ViewSetData and UpdateControls run even when nothing was cleared, so leaving any
        ' telephone box refreshes the form.
        Call ViewSetData()
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtTelNum_TextChanged(...)
    '機能            : 入力された電話番号の数字チェックを行う
    '                : 加えて数字が空になったら全項目クリアも行っている
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtTelNum_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim blnBufErr As Boolean
        Dim Index As Short

        Index = Array.IndexOf(txtTelNum, eventSender)
        ' The format check runs before the IsUpdateControls test, so it applies to the box text
        ' even when the configuration is not updated.
        blnBufErr = FTextBoxTelNumberCheck(txtTelNum(Index))

        If IsUpdateControls = False Then Exit Sub '再入を防ぐ為

        ' From here the box text becomes the stored number. Emptying it, for example by deleting
        ' the last digit, at once clears the same flags that TxtTelNum_Leave clears.
        udtWL21A20NowCfg.strTelNumb(Index) = txtTelNum(Index).Text
        If udtWL21A20NowCfg.strTelNumb(Index) = "" Then
            udtWL21A20NowCfg.blnIN1(Index) = False
            udtWL21A20NowCfg.blnIN2(Index) = False
            udtWL21A20NowCfg.blnIN3(Index) = False
            udtWL21A20NowCfg.blnIN4(Index) = False
            udtWL21A20NowCfg.blnIN5(Index) = False
            udtWL21A20NowCfg.blnIN6(Index) = False
            udtWL21A20NowCfg.blnIN7(Index) = False
            udtWL21A20NowCfg.blnIN8(Index) = False
            udtWL21A20NowCfg.blnZenkaijo(Index) = False
            udtWL21A20NowCfg.blnTeihuku(Index) = False
        End If
        Call ViewSetData()
        Call UpdateControls()

    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtSyozaiti_Enter(...)
    '機能            : 送信メッセージの設定位置を示す
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtSyozaiti_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSyozaiti.Enter
        ' The values 13, 14 and 15 mark the location, alarm-on and alarm-off header fields in
        ' M_intNowMessage. They are kept apart from the txtMessage indexes 1 to 12 that
        ' TxtMessage_Enter stores.
        M_intNowMessage = 13
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtHassei_Enter(...)
    '機能            : 送信メッセージの設定位置を示す
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtHassei_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHassei.Enter
        ' 14 marks the alarm-on header field, above the range of message box indexes.
        M_intNowMessage = 14
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtKaijo_Enter(...)
    '機能            : 送信メッセージの設定位置を示す
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtKaijo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKaijo.Enter
        ' 15 marks the alarm-off header field.
        M_intNowMessage = 15
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtSyozaiti_textChanged(...)
    '機能            : 所在地メッセージの表示
    '引き数          : sender  : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtSyozaiti_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSyozaiti.TextChanged
        Dim blnBufErr As Boolean
        ' Unlike the telephone and SMS handlers, these three header handlers and
        ' TxtMessage_textChanged have no IsUpdateControls test. Every text change, including one
        ' made by code, is therefore copied into the configuration.
        blnBufErr = FTextBoxNumberCheckZ(txtSyozaiti)
        udtWL21A20NowCfg.strSyozaiti = txtSyozaiti.Text
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtHassei_textChanged(...)
    '機能            : 発生メッセージの表示
    '引き数          : sender  : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtHassei_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHassei.TextChanged
        Dim blnBufErr As Boolean
        blnBufErr = FTextBoxNumberCheckZ(txtHassei)
        ' The alarm-on header text is stored in strKeihouOnHd, and the alarm-off text below in
        ' strKeihouOffHd.
        udtWL21A20NowCfg.strKeihouOnHd = txtHassei.Text
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtKaijo_textChanged(...)
    '機能            : 解除メッセージの表示
    '引き数          : sender  : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtKaijo_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKaijo.TextChanged
        Dim blnBufErr As Boolean
        blnBufErr = FTextBoxNumberCheckZ(txtKaijo)
        udtWL21A20NowCfg.strKeihouOffHd = txtKaijo.Text
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtMessage_textChanged
    '機能            : 入力されたメッセージを設定データに代入
    '引き数          : sender  : イベント発生呼び出し側のオブジェクト
    '                : e : System.EventArgs
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtMessage_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Index As Short
        Dim blnBufErr As Boolean

        ' Index is the box's position in txtMessage, which maps straight to the same slot of
        ' strSettenInputMsg.
        Index = Array.IndexOf(txtMessage, sender)

        blnBufErr = FTextBoxNumberCheckZ(txtMessage(Index))
        ' For example, txtMessage(9) is stored in strSettenInputMsg(9), the slot MakeMessage reads
        ' back for Index 9.
        udtWL21A20NowCfg.strSettenInputMsg(Index) = txtMessage(Index).Text

        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub TxtMessage_Enter
    '機能            : 送信メッセージの設定位置を示す
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub TxtMessage_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short
        Index = Array.IndexOf(txtMessage, eventSender)
        ' Storing the array position lets the selected message number follow focus; the switch to
        ' tab index 3 resets it to 0.
        M_intNowMessage = CShort(Index) '現在選択されているエディットメッセージ
        Call UpdateControls()
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub mnuReadTransFile_Click(...)
    '機能            : メインメニューより、転送よりコマンドファイル読み込みが押されたときの処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Sub MnuReadTransFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReadTransFile.Click
        ' The form hides itself and frmSendData21 is shown modally, so this handler returns only
        ' after that dialog closes. M_IsReadMode is set first, so the flag is already True when
        ' the dialog opens.
        Call Me.Hide()
        frmSendData21.M_IsReadMode = True
        Call frmSendData21.ShowDialog()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub DataReaded
    '機能            : ファイル読み込み後の編集画面の設定
    '引き数          : -
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Public Sub DataReaded()
        ' The edit file name is cleared before SetTitleBar runs, so the title is rebuilt with an
        ' empty file name.
        G_strEditFileName = ""
        Call SetTitleBar()

        ' The current and previous configurations are paired through WL21A20CfgCopy before the
        ' mail centre list, answer list and settings are read. ViewSetData and UpdateControls come
        ' last, so the screen is rebuilt only after every read has finished.
        Call WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)
        Call ReadMailCenterList()
        Call ReadAnswerList()
        Call ReadSettings()
        Call ViewSetData()
        Call UpdateControls()
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub DataWrited()
    '機能            : 編集画面終了後の設定
    '引き数          : -
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Public Sub DataWrited()
        ' Only the control states are refreshed; the configuration data are left unchanged.
        Call UpdateControls()
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub nudITeiFuku_Leave(...)
    '機能            : 復電停電定期の数値が入力されたか確認する
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub nudITeiFuku_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudITeiFuku.Leave
        ' The check runs when focus leaves the box. MainMenu1_ItemClicked runs the same check when
        ' a menu is used while this box still has focus.
        Call FNumericUpDownNumberCheck(sender)
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub NudITeiFuku_ValueChanged
    '機能            : UpDownコントロールの上下ボタンでの変更を認識する
    '引き数          : sender, eventArgs
    '戻り値          : 
    '解説            : 
    '***********************************************************
    Private Sub NudITeiFuku_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudITeiFuku.ValueChanged
        'ここで観なければ、Leaveイベントで検出することになる
        udtWL21A20NowCfg.lngPowerCutTime = CInt(nudITeiFuku.Value)
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub RdbTuujouKobetu_CheckedChanged(...)
    '機能            : 終話コード選択の検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub RdbTuujouKobetu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbTuujouKobetu.CheckedChanged
        ' Only rdbTuujouKobetu is handled. Selecting the other option fires this handler through
        ' the uncheck and stores 0, so intOnseiEnd is 1 only while this button is checked.
        If rdbTuujouKobetu.Checked Then
            udtWL21A20NowCfg.intOnseiEnd = 1
        Else
            udtWL21A20NowCfg.intOnseiEnd = 0
        End If
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub RdbKaisen_CheckedChanged(...)
    '機能            : 回線種別選択の検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub RdbKaisen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbKaisenDial.CheckedChanged, rdbKaisenPush.CheckedChanged, rdbKaisenJidou.CheckedChanged
        ' CheckedChanged fires on the button being unchecked as well as on the one being checked.
        ' Because the value is read from all three buttons, both calls store the same result:
        ' AUTO_DETECT for automatic, TONE_DIAL for push, PULSE_DIAL for dial. If none is checked,
        ' the stored value is left as it was.
        If rdbKaisenJidou.Checked Then
            udtWL21A20NowCfg.intDialType = AUTO_DETECT
        ElseIf rdbKaisenPush.Checked Then
            udtWL21A20NowCfg.intDialType = TONE_DIAL
        ElseIf rdbKaisenDial.Checked Then
            udtWL21A20NowCfg.intDialType = PULSE_DIAL
        End If
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub chkKidou60sec_CheckedChanged(...)
    '機能            : 起動60秒チェックの変更検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub chkKidou60sec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKidou60sec.CheckedChanged
        ' The checkbox state is copied directly, so after each change the stored flag matches the
        ' box.
        udtWL21A20NowCfg.blnKidou60Sec = chkKidou60sec.Checked
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub chkSMSKobetuKaijo_CheckedChanged(...)
    '機能            : SMS個別解除通報チェックの変更検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub chkSMSKobetuKaijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSMSKobetuKaijo.CheckedChanged
        udtWL21A20NowCfg.blnSMSKobetuKaijo = chkSMSKobetuKaijo.Checked
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub cmbSMSTeikiJikan_SelectedIndexChanged
    '機能            : SMS定期通報間隔が選択されたときの処理
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub cmbSMSTeikiJikan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSMSTeikiJikan.SelectedIndexChanged
        ' Index 0 stores 0, meaning no periodic report. Any other entry is converted from its
        ' item, so an item of 60 stores 60. This handler has no IsUpdateControls test and does not
        ' call UpdateControls.
        If cmbSMSTeikiJikan.SelectedIndex = 0 Then
            udtWL21A20NowCfg.intSMSTeikiJikan = 0
        Else
            udtWL21A20NowCfg.intSMSTeikiJikan = CShort(cmbSMSTeikiJikan.SelectedItem)
        End If
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub cmbSMSTeikiJikan_TextChanged
    '機能            : SMS定期通報が選択されたときの処理
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub cmbSMSTeikiJikan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSMSTeikiJikan.TextChanged
        Dim blnBufErr As Boolean

        'すでに「なし」の場合チェックしない
        If cmbSMSTeikiJikan.Text <> SMS_TEIKI_NASI Then
            blnBufErr = FComboBoxNumberCheck(sender)
        End If

        If IsUpdateControls = False Then Exit Sub

        ' Typed text is read with Val, which takes the leading digits: 12h gives 12, and text with
        ' no leading digits gives 0, the same value as the no-report entry.
        If cmbSMSTeikiJikan.Text = SMS_TEIKI_NASI Then
            udtWL21A20NowCfg.intSMSTeikiJikan = 0
        Else
            udtWL21A20NowCfg.intSMSTeikiJikan = CShort(Val(cmbSMSTeikiJikan.Text))
        End If
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub txtSMSTuuhouTejyun_textChanged(...)
    '機能            : 通報手順が入力されたとき、データの代入・チェックを行う
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub txtSMSTuuhouTejyun_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSMSTuuhouTejyun.TextChanged
        Dim blnBufErr As Boolean
        ' Validation comes first, then the IsUpdateControls test, then storage. The other SMS and
        ' mail text handlers below follow the same order.
        blnBufErr = FTextBoxTuuhouTejyunCheck(sender)

        If IsUpdateControls = False Then Exit Sub

        udtWL21A20NowCfg.strSMSTuuhouTejyun = txtSMSTuuhouTejyun.Text
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub txtSMSCentorNum_textChanged(...)
    '機能            : SMSセンター番号が入力されたとき、データの代入・チェックを行う
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub txtSMSCentorNum_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSMSCentorNum.TextChanged
        Dim blnBufErr As Boolean
        ' The SMS centre number uses the same telephone number check as the txtTelNum boxes.
        blnBufErr = FTextBoxTelNumberCheck(sender)

        If IsUpdateControls = False Then Exit Sub

        udtWL21A20NowCfg.strSMSCentorNum = txtSMSCentorNum.Text
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub chkMailSiyou_CheckedChanged(...)
    '機能            : OTSEメール使用チェックの変更検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub chkMailSiyou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMailSiyou.CheckedChanged
        ' The mail-use flag is copied straight from the checkbox before the refresh.
        udtWL21A20NowCfg.blnMailSiyou = chkMailSiyou.Checked
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub txtMailSikibetuCode_textChanged(...)
    '機能            : OTSE識別コードが入力されたとき、データの代入・チェックを行う
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub txtMailSikibetuCode_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMailSikibetuCode.TextChanged
        Dim blnBufErr As Boolean
        ' The identification code is checked on every change. The tooltip asks for three
        ' upper-case alphanumeric characters.
        blnBufErr = FTextBoxSikibetuCodeCheck(sender)

        If IsUpdateControls = False Then Exit Sub

        udtWL21A20NowCfg.strMailSikibetuCode = txtMailSikibetuCode.Text
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub chkMailKobetuKaijo_CheckedChanged(...)
    '機能            : OTSE個別解除通報チェックの変更検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub chkMailKobetuKaijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMailKobetuKaijo.CheckedChanged
        ' The two mail release flags are kept exclusive: checking this box clears blnMailZenKaijo,
        ' and ViewSetData is called only in that branch. If the redraw raises
        ' chkMailZenKaijo_CheckedChanged with its box cleared, that handler stores False and skips
        ' its branch, so the two handlers do not call each other endlessly.
        udtWL21A20NowCfg.blnMailKobetuKaijo = chkMailKobetuKaijo.Checked
        If udtWL21A20NowCfg.blnMailKobetuKaijo = True Then
            udtWL21A20NowCfg.blnMailZenKaijo = False
            Call ViewSetData()
        End If
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub chkMailZenKaijo_CheckedChanged(...)
    '機能            : OTSE全解除通報チェックの変更検出
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : チェック変更検出
    '***********************************************************
    Private Sub chkMailZenKaijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMailZenKaijo.CheckedChanged
        ' This mirrors chkMailKobetuKaijo_CheckedChanged: checking this box clears
        ' blnMailKobetuKaijo, while unchecking it leaves the other flag as it is, so both can end
        ' up False.
        udtWL21A20NowCfg.blnMailZenKaijo = chkMailZenKaijo.Checked
        If udtWL21A20NowCfg.blnMailZenKaijo = True Then
            udtWL21A20NowCfg.blnMailKobetuKaijo = False
            Call ViewSetData()
        End If
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub txtMailTuuhouTejyun_textChanged(...)
    '機能            : OTSE通報手順が入力されたとき、データの代入・チェックを行う
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub txtMailTuuhouTejyun_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMailTuuhouTejyun.TextChanged
        Dim blnBufErr As Boolean
        ' The mail reporting procedure uses the same check routine as the SMS reporting procedure.
        blnBufErr = FTextBoxTuuhouTejyunCheck(sender)

        If IsUpdateControls = False Then Exit Sub

        udtWL21A20NowCfg.strMailTuuhouTejyun = txtMailTuuhouTejyun.Text
        '画面表示の更新
        Call UpdateControls()
    End Sub
    
    '***********************************************************
    'プロシージャ名  : Sub txtMailCentorNum_textChanged(...)
    '機能            : OTSEセンター番号が入力されたとき、データの代入・チェックを行う
    '引き数          : eventArgs : イベント情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub txtMailCentorNum_textChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMailCentorNum.TextChanged
        Dim blnBufErr As Boolean
        ' The mail centre number uses the same telephone number check as the SMS centre number.
        blnBufErr = FTextBoxTelNumberCheck(sender)

        If IsUpdateControls = False Then Exit Sub

        udtWL21A20NowCfg.strMailCentorNum = txtMailCentorNum.Text
        '画面表示の更新
        Call UpdateControls()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub GroupBox3_MouseLeave(...)
    '機能            : 終話選択部分からマウスが出たときの処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : ボタンからはなれたら
    '***********************************************************
    Private Sub GroupBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox3.MouseLeave
        ' ToolTip1 is turned back on here because the mouse-move handler switches it off while
        ' ToolTip2 or ToolTip3 is showing. RemoveAll hides any tip still on screen.
        ToolTip1.Active = True
        ToolTip2.RemoveAll()
        ToolTip2.Active = False
        ToolTip3.RemoveAll()
        ToolTip3.Active = False
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub GroupBox3_MouseMove(...)
    '機能            : 終話選択部分にマウスが入ったときの処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          : -
    '解説            : ボタンにマウスポインタが重なったら吹き出しを表示
    '***********************************************************
    Private Sub GroupBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox3.MouseMove
        Dim intLeft1 As Integer
        Dim intLeft2 As Integer
        Dim intTop1 As Integer
        Dim intTop2 As Integer
        Dim inX As Integer
        Dim inY As Integer
        ' The button's position in form client coordinates is the sum of its own location,
        ' GroupBox3's and pnlZentai's. For example, (8,15) + (10,20) + (5,5) gives (23,40). This
        ' holds only while the button sits in GroupBox3 and GroupBox3 in pnlZentai, placed
        ' directly on the form.
        intLeft1 = GroupBox3.Location.X + pnlZentai.Location.X + rdbTuujouKobetu.Location.X
        intTop1 = GroupBox3.Location.Y + pnlZentai.Location.Y + rdbTuujouKobetu.Location.Y

        intLeft2 = GroupBox3.Location.X + pnlZentai.Location.X + rdbTuuhouAll.Location.X
        intTop2 = GroupBox3.Location.Y + pnlZentai.Location.Y + rdbTuuhouAll.Location.Y
        ' The mouse position is converted into the same form client coordinates, so it can be
        ' compared with those rectangles.
        inX = Me.PointToClient(MousePosition).X
        inY = Me.PointToClient(MousePosition).Y
        ' The comparisons are strict, so a pointer on the top or left edge counts as outside. With
        ' origin (23,40) and width 100, x must lie between 24 and 122.
        If inX > intLeft1 And inX < (intLeft1 + rdbTuujouKobetu.Size.Width) And inY > intTop1 And inY < (intTop1 + rdbTuujouKobetu.Size.Height) Then
            ' rdbTuujouKobetuIn records that the tip is already showing, so repeated moves over
            ' the button do not call Show again. The tip appears 50 pixels below the button's top
            ' and stays for intTtpTime milliseconds.
            If rdbTuujouKobetuIn = False Then
                ToolTip1.Active = False
                ToolTip2.Active = True
                ToolTip2.Show("音声通報先が複数設定されていて、同じ警報入力に２つ以上チェックがあれば選択できるようになります。", _
                              Me, intLeft1, intTop1 + 50, intTtpTime)
                rdbTuujouKobetuIn = True
            End If
        Else
            ' Moving off the button but staying inside the group hides its tip and clears the
            ' flag, yet ToolTip1 stays inactive until GroupBox3_MouseLeave.
            ToolTip2.RemoveAll()
            ToolTip2.Active = False
            rdbTuujouKobetuIn = False
        End If
        ' The same test is made for rdbTuuhouAll with ToolTip3 and rdbTuuhouAllIn, so each button
        ' keeps its own shown state.
        If inX > intLeft2 And inX < (intLeft2 + rdbTuuhouAll.Size.Width) And inY > intTop2 And inY < (intTop2 + rdbTuuhouAll.Size.Height) Then
            If rdbTuuhouAllIn = False Then
                ToolTip1.Active = False
                ToolTip3.Active = True
                ToolTip3.Show("音声通報先が複数設定されていて、同じ警報入力に２つ以上チェックがあれば選択できるようになります。", _
                              Me, intLeft2, intTop2 + 50, intTtpTime)
                rdbTuuhouAllIn = True
            End If
        Else
            ToolTip3.RemoveAll()
            ToolTip3.Active = False
            rdbTuuhouAllIn = False
        End If
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub SysTimer1_Tick(...)
    '機能            : タイマーがタイムアップしたときの処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : イベント情報
    '戻り値          :
    '解説            : 
    '***********************************************************
    Private Sub SysTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysTimer1.Tick
        ' Stopping and starting again makes the timer begin a fresh full interval from this tick;
        ' nothing else happens on a tick.
        sysTimer1.Stop()
        sysTimer1.Start()
    End Sub

    '***********************************************************
    'プロシージャ名  : Sub MainMenu1_ItemClicked(...)
    '機能            : メインメニューのメニューがクリックされた時の処理
    '引き数          : eventSender : イベント発生呼び出し側のオブジェクト
    '                : eventArgs : クリックされたメニュー情報
    '戻り値          : -
    '解説            : 
    '***********************************************************
    Private Sub MainMenu1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked
        Dim objBufControl As Object
        Dim intBufIndex As Short

        ' The active control is checked when a menu item is clicked, since its Leave event may not
        ' have fired yet and a typed value would otherwise miss the number check.
        objBufControl = Me.ActiveControl
        intBufIndex = -1

        ' IndexOf returns -1 when the control is not in nudIN. nudITeiFuku is matched by name and
        ' marked with 0, which only signals a match and is not used as an index.
        intBufIndex = Array.IndexOf(nudIN, objBufControl)
        If intBufIndex = -1 Then If objBufControl.Name = nudITeiFuku.Name Then intBufIndex = 0

        If intBufIndex <> -1 Then
            Call FNumericUpDownNumberCheck(objBufControl)
        End If

    End Sub

End Class

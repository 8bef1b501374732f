' Menu commands and view refreshes for the configuration form: opening and overwriting settings
' files, choosing a port, and sending the settings after validation. All of it works on the shared
' working record udtWL21A20NowCfg. After a successful save or a reset, that record is copied into
' udtWL21A20OldCfg, which becomes the stored old copy. ViewSetData pushes the working record into
' the controls through ViewOtherSet and ViewQcastMsg, with IsUpdateControls held False throughout.
' MnuSendData_Click runs a fixed chain of checks, and the first failure shows a message and stops
' before the send dialog opens.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWL21A20
	Inherits System.Windows.Forms.Form

	
	''' <summary>
	''' The unsaved-change prompt comes first. Cancel (-1) aborts before any dialog is shown. Yes
	''' (1, after the overwrite has run) and No (0) both continue to the open dialog.
	''' </summary>
	Public Sub MnuOpenConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpenConfigFile.Click
		Dim sUpdateRet As Short
		
		On Error GoTo ErrorHandler
		
		sUpdateRet = UpdateConfigFile
		If sUpdateRet = -1 Then Exit Sub
		
		' The save dialog gets the same extension, filter, title and path check as the open
		' dialog, so a later save starts from the same file type.
		With dlgFileActionOpen
			.DefaultExt = "*.INI"
			dlgFileActionSave.DefaultExt = "*.INI"
			.Filter = "設定ファイル (*.INI)|*.INI"
			dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
			.Title = "ﾌｧｲﾙを開く"
			dlgFileActionSave.Title = "ﾌｧｲﾙを開く"
			
			' The dialog is pre-filled only when the current file name is non-blank after
			' trimming; otherwise it keeps whatever name it held before.
			If "" <> Trim(G_strEditFileName) Then
				.FileName = G_strEditFileName ' Edit 1.78
				dlgFileActionSave.FileName = G_strEditFileName '1.80
			End If
			
			' Because CheckFileExists is set, the open dialog itself refuses a name that does not
			' exist, so DoFileOpen is only reached with an existing path or after Cancel has
			' exited.
			.CheckFileExists = True
			.CheckPathExists = True
			dlgFileActionSave.CheckPathExists = True '1.80
			.ShowReadOnly = False
			
			If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
				Exit Sub
			End If
			' The chosen path is copied into the save dialog so that a following save defaults to
			' the file just opened.
			dlgFileActionSave.FileName = .FileName '1.80
			
		End With
		
		' Controls are refreshed only when DoFileOpen reports success; on failure the user only
		' sees the path in a warning.
		If DoFileOpen(dlgFileActionOpen.FileName) Then
			UpdateControls()
		Else
			MsgBox(dlgFileActionOpen.FileName & "は開けませんでした", MsgBoxStyle.Exclamation, APPLICATION_TITLE)
		End If
		
ErrorExit: 
		Exit Sub
		
' Error number 2 is passed over without a message. Any other error is reported through ErrMsg with
' the module name, and the log window is shown.
ErrorHandler: 
		If Err.Number <> 2 Then
			Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
			FrmDontShow.G_showLogMsg()
		End If
		Resume ErrorExit
	End Sub
	
	Public Sub MnuOverwriteFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOverwriteFile.Click
		Dim sRet As Short
		Dim strFileName As String
		
		' root  Edit
		Call MakeZenkaiTeidenTeiki()
		' MakeZenkaiTeidenTeiki runs before the error trap is set, so an error raised inside it is
		' not handled by this routine's handler.
		On Error GoTo ErrorHandler
		' Dir returns the file's name when the path matches an existing file, and "" when it does
		' not.
		strFileName = VB.Dir(G_strEditFileName)
		
		' And binds tighter than Or, so this reads: no current name, or Dir found nothing. When
		' strFileName is "", the "." and ".." tests are both true. Example: the current file was
		' deleted, so Dir gives "" and control goes to the make-file handler instead of
		' overwriting.
		If G_strEditFileName = "" Or strFileName = "" And strFileName <> "." And strFileName <> ".." Then
			MnuMakeConfigFile_Click(mnuMakeConfigFile, New System.EventArgs())
		Else
			Cursor = Cursors.WaitCursor
			
			' The form's window handle is passed as an Int32, and only a return of 0 is treated as
			' success.
			sRet = SaveConfigFile(G_strEditFileName, True, Handle.ToInt32)
			' On success the working record is copied into the old copy, so the just-saved
			' contents become the stored reference.
			If sRet = 0 Then
				' Start Edit  1.54
				WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)
			End If
		End If
		
		
ErrorExit: 
		' The handler resumes at ErrorExit, so the wait cursor is reset on both the normal and the
		' error path.
		Cursor = Cursors.Default
		Exit Sub
		
ErrorHandler: 
		If Err.Number <> 2 Then
			Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
			FrmDontShow.G_showLogMsg()
		End If
		Resume ErrorExit
	End Sub
	
	Public Sub MnuSelPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSelPort.Click
		FrmSelCommPort.ShowDialog()
	End Sub
	
	
	Private Sub ResetConfigData()
		
		' IsUpdateControls is False for the whole fill and is set True again only after the old
		' copy has been refreshed.
		IsUpdateControls = False
		Call ResetWL21A20Cfg(udtWL21A20NowCfg)
		Dim sCnt As Short
		' Voice number boxes are indexed from 1 like the record. SMS number boxes are indexed from
		' 0, hence sCnt - 1. Both are trimmed.
		For sCnt = 1 To UBound(udtWL21A20NowCfg.strTelNumb)
			txtTelNum(sCnt).Text = Trim(udtWL21A20NowCfg.strTelNumb(sCnt))
		Next sCnt
		
		For sCnt = 1 To UBound(udtWL21A20NowCfg.strTelNumbSMS)
			txtTelNumSMS(sCnt - 1).Text = Trim(udtWL21A20NowCfg.strTelNumbSMS(sCnt))
		Next sCnt
		txtSyozaiti.Text = udtWL21A20NowCfg.strSyozaiti
		txtHassei.Text = udtWL21A20NowCfg.strKeihouOnHd
		txtKaijo.Text = udtWL21A20NowCfg.strKeihouOffHd
		For sCnt = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)
			txtMessage(sCnt).Text = udtWL21A20NowCfg.strSettenInputMsg(sCnt)
		Next sCnt
		
		' The SMS timing combo is put on its first entry rather than mapped from the reset record.
		Me.cmbSMSTeikiJikan.SelectedIndex = 0
		Me.txtSMSTuuhouTejyun.Text = udtWL21A20NowCfg.strSMSTuuhouTejyun
		Me.txtSMSCentorNum.Text = udtWL21A20NowCfg.strSMSCentorNum
		Me.txtMailSikibetuCode.Text = udtWL21A20NowCfg.strMailSikibetuCode
		Me.txtMailTuuhouTejyun.Text = udtWL21A20NowCfg.strMailTuuhouTejyun
		Me.txtMailCentorNum.Text = udtWL21A20NowCfg.strMailCentorNum
		' Copying after the reset makes the blank settings the stored old copy. The version
		' strings and file name are then cleared, so the title bar is rebuilt with no file.
		WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)
		wl21Ver = ""
		G_strTipVersion = ""
		IsUpdateControls = True
		G_strEditFileName = ""
		Call SetTitleBar()
		
	End Sub
	
	Private Sub ViewSetData()
		Dim sCnt As Short
		
		IsUpdateControls = False
		' The loop covers the WL21A20_TEL_MAXNUM destinations. Checkbox arrays are zero-based and
		' txtTelNum is one-based.
		For sCnt = 1 To WL21A20_TEL_MAXNUM
			txtTelNum(sCnt).Text = udtWL21A20NowCfg.strTelNumb(sCnt)
			chkIN1(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN1(sCnt)
			chkIN2(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN2(sCnt)
			chkIN3(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN3(sCnt)
			chkIN4(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN4(sCnt)
			chkIN5(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN5(sCnt)
			chkIN6(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN6(sCnt)
			chkIN7(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN7(sCnt)
			chkIN8(sCnt - 1).Checked = udtWL21A20NowCfg.blnIN8(sCnt)
			chkZenOrTei(sCnt - 1).Checked = udtWL21A20NowCfg.blnZenkaijo(sCnt)
			chkTeihuku(sCnt - 1).Checked = udtWL21A20NowCfg.blnTeihuku(sCnt) 'A.20
			chkINSMS1(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS1(sCnt)
			chkINSMS2(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS2(sCnt)
			chkINSMS3(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS3(sCnt)
			chkINSMS4(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS4(sCnt)
			chkINSMS5(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS5(sCnt)
			chkINSMS6(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS6(sCnt)
			chkINSMS7(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS7(sCnt)
			chkINSMS8(sCnt - 1).Checked = udtWL21A20NowCfg.blnINSMS8(sCnt)
			chkTeikiSMS(sCnt - 1).Checked = udtWL21A20NowCfg.blnTeikiSMS(sCnt)
			'Start Add 2014 --------------------
			chkTeihukuSMS(sCnt - 1).Checked = udtWL21A20NowCfg.blnTeihukuSMS(sCnt)
			'End ----------------------------
			txtTelNumSMS(sCnt - 1).Text = udtWL21A20NowCfg.strTelNumbSMS(sCnt)
		Next sCnt
		
		' Both helpers run while IsUpdateControls is still False, so the flag turns True only
		' after every control has been filled.
		Call ViewOtherSet()
		Call ViewQcastMsg()
		IsUpdateControls = True
	End Sub
	
	' 1.25 部分更新のため
	Private Sub ViewOtherSet()
		' ViewOtherSet sets the remaining controls from the working record. An intOnseiEnd of
		' exactly 1 selects the individual option, and any other value selects the
		' all-destinations option.
		Dim sCnt As Short
		'Add Edit 1.60
		'オンライン・録音・終話
		If udtWL21A20NowCfg.intOnseiEnd = 1 Then
			rdbTuujouKobetu.Checked = True
		Else
			rdbTuuhouAll.Checked = True
		End If
		For sCnt = 1 To UBound(udtWL21A20NowCfg.intSettenType)
			' A contact input is shown checked for any type other than A_SETTEN.
			chkInAB(sCnt - 1).CheckState = VB.IIf(udtWL21A20NowCfg.intSettenType(sCnt) = A_SETTEN, System.Windows.Forms.CheckState.Unchecked, System.Windows.Forms.CheckState.Checked)
		Next sCnt
		For sCnt = 1 To UBound(udtWL21A20NowCfg.lngChatTime)
			nudIN(sCnt - 1).Value = udtWL21A20NowCfg.lngChatTime(sCnt)
		Next sCnt
		' The second loop writes the up-down values back into lngChatTime, so the record holds
		' whatever the controls now show, converted to the record's type.
		For sCnt = 1 To UBound(udtWL21A20NowCfg.lngChatTime)
			udtWL21A20NowCfg.lngChatTime(sCnt) = nudIN(sCnt - 1).Value
		Next sCnt
		nudITeiFuku.Value = udtWL21A20NowCfg.lngPowerCutTime
		'End Edit 1.60
		Select Case udtWL21A20NowCfg.intDialType
			Case TONE_DIAL
				rdbKaisenPush.Checked = True
			Case PULSE_DIAL
				rdbKaisenDial.Checked = True
			Case Else
				rdbKaisenJidou.Checked = True
		End Select
		chkKidou60sec.Checked = udtWL21A20NowCfg.blnKidou60Sec
		chkSMSKobetuKaijo.Checked = udtWL21A20NowCfg.blnSMSKobetuKaijo
		' A stored 0 is shown as the SMS_TEIKI_NASI entry. Any other value is itself used as the
		' item to select.
		If udtWL21A20NowCfg.intSMSTeikiJikan = 0 Then
			cmbSMSTeikiJikan.SelectedItem = SMS_TEIKI_NASI
		Else
			cmbSMSTeikiJikan.SelectedItem = udtWL21A20NowCfg.intSMSTeikiJikan
		End If
		txtSMSTuuhouTejyun.Text = udtWL21A20NowCfg.strSMSTuuhouTejyun
		txtSMSCentorNum.Text = udtWL21A20NowCfg.strSMSCentorNum
		' 1.85-------------------------------------------------------------
		chkMailSiyou.Checked = udtWL21A20NowCfg.blnMailSiyou
		txtMailSikibetuCode.Text = udtWL21A20NowCfg.strMailSikibetuCode
		chkMailKobetuKaijo.Checked = udtWL21A20NowCfg.blnMailKobetuKaijo
		chkMailZenKaijo.Checked = udtWL21A20NowCfg.blnMailZenKaijo
		txtMailTuuhouTejyun.Text = udtWL21A20NowCfg.strMailTuuhouTejyun
		txtMailCentorNum.Text = udtWL21A20NowCfg.strMailCentorNum
		' ----------------------------------------------------------------
	End Sub
	
	' 1.25  部分更新のため
	Private Sub ViewQcastMsg()
		Dim sCnt As Short
		Dim strTmp As String
		' ViewQcastMsg shows the message strings cut at their first null character, with trailing
		' spaces removed. Example: "ABC" & vbNullChar & "xyz" gives InStr 4, so Mid keeps 3
		' characters, "ABC". A null in the first position leaves "".
		strTmp = udtWL21A20NowCfg.strSyozaiti
		If InStr(1, strTmp, vbNullChar) > 0 Then
			strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar) - 1)
		End If
		txtSyozaiti.Text = RTrim(strTmp)
		strTmp = udtWL21A20NowCfg.strKeihouOnHd
		If InStr(1, strTmp, vbNullChar) > 0 Then
			strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar) - 1)
		End If
		txtHassei.Text = RTrim(strTmp)
		strTmp = udtWL21A20NowCfg.strKeihouOffHd
		If InStr(1, strTmp, vbNullChar) > 0 Then
			strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar) - 1)
		End If
		txtKaijo.Text = RTrim(strTmp)
		' Message boxes are indexed from 1, matching strSettenInputMsg.
		For sCnt = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)
			strTmp = udtWL21A20NowCfg.strSettenInputMsg(sCnt)
			If InStr(1, strTmp, vbNullChar) > 0 Then
				strTmp = Mid(strTmp, 1, InStr(1, strTmp, vbNullChar) - 1)
			End If
			txtMessage(sCnt).Text = RTrim(strTmp)
		Next sCnt
	End Sub
	
	Public Sub MnuSendData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSendData.Click
		Dim sRet As Short
		Dim strTmp As String
		
		' The checks run in a fixed order, and the first one that fails shows its message and
		' returns without sending.
		sRet = ChkTelSetting
		If sRet = -1 Then
			sRet = MsgBox("通報先の電話番号が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		sRet = ChkTelSetting2
		If sRet = -1 Then
			sRet = MsgBox("通報先が1から順に設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		sRet = ChkDialSetting
		If sRet = -1 Then
			sRet = MsgBox("ダイヤル回線の電話番号には[*]、[#]は使用できません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		'' 音声 追加 1.91
		If ChkSettingNew = 1 Then
			' ChkSettingNew returning 1 means the voice destinations lack an alarm, and 2 means
			' the SMS destinations do. It is evaluated a second time by the ElseIf when the first
			' test fails.
			sRet = MsgBox("音声通報先に警報の指定がありません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		ElseIf ChkSettingNew = 2 Then
			sRet = MsgBox("SMS通報先に警報の指定がありません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		
		
		' SMSメッセージチェック
		strTmp = ChkSMSMess
		' ChkSMSMess returns "" when all items pass, otherwise the name of the item that has no
		' message text, which is placed at the front of the warning.
		If strTmp <> "" Then
			sRet = MsgBox(strTmp & "のメッセージ文がありません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		' SMSメッセージチェック
		strTmp = ChkSMSMess2
		If strTmp <> "" Then
			sRet = MsgBox(strTmp & "のメッセージ文に使用できない文字があります。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
			Exit Sub
		End If
		
		' ChkSMS reports -1 to -4 for the four listed problems. Any other value, including 0,
		' passes through.
		sRet = ChkSMS
		Select Case sRet
			Case -1
				sRet = MsgBox("SMS定期通報時刻が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -2
				sRet = MsgBox("SMS定期通報時刻がなし～240で設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -3
				sRet = MsgBox("SMS通報手順が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -4
				sRet = MsgBox("SMSセンター番号が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
		End Select
		
		
		' 1.85
		sRet = ChkMail
		' ChkMail uses the same scheme. -2 means the identification code is not three digits.
		Select Case sRet
			Case -1
				sRet = MsgBox("メール送信システム識別コードが設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -2
				sRet = MsgBox("メール送信システム識別コードが3桁で設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -3
				sRet = MsgBox("メール送信システム通報手順が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
			Case -4
				sRet = MsgBox("メール送信システムセンター番号が設定されていません。OKをクリックしてやり直してください", MsgBoxStyle.OkOnly)
				Exit Sub
		End Select
		
		' When GetIgnoreErrors is True the detailed ChkSetting pass is skipped; otherwise it must
		' return 0. This form is hidden before the send dialog opens modally in write mode, since
		' M_IsReadMode is False.
		If GetIgnoreErrors Then
			Visible = False
			FrmSendData21.M_IsReadMode = False
			FrmSendData21.ShowDialog()
		Else
			If ChkSetting = 0 Then
				Visible = False
				FrmSendData21.M_IsReadMode = False
				FrmSendData21.ShowDialog()
			End If
		End If
		
		
	End Sub
	
	'Start Edit 1.80
	Private Sub SelectTab1()
		' TabControl pages are indexed from 0, so SelectTab1 shows the first page and SelectTab4
		' the fourth.
		TabControl1.SelectTab(0)
	End Sub
	
	Private Sub SelectTab4()
		TabControl1.SelectTab(3)
	End Sub
	
	'End Edit
	
	' Start Edit 1.82
	' 設定内容をチェックする
	Private Function ChkSetting() As Short
		' Collects every problem into one message instead of stopping at the first. It returns -1
		' after showing that message, or 0 when nothing was found.
		Dim strMsg As String
		Dim sLen As Short
		Dim sTotal As Short
		Dim sNo As Short
		Dim strTel As String
		Dim IsErr As Boolean
		Dim IsTabSel As Boolean
		Dim IsChkMoji As Boolean
		
		IsTabSel = False
		IsChkMoji = False
		
		' メッセージ設定
		strMsg = "以下の内容に誤りがあります" & vbCrLf & vbCrLf
		IsErr = False  ' エラーかどうか
		
		' No1 - 6
		For sNo = 1 To WL21A20_TEL_MAXNUM
			strTel = udtWL21A20NowCfg.strTelNumb(sNo)
			' An empty number is accepted. One longer than 24 characters is rejected. Otherwise
			' its last 8 characters are looked up in G_slstIgnoreList. Example: "0312345678" is
			' checked as "12345678", and a number shorter than 8 characters is checked whole.
			If Len(strTel) = 0 Then
			ElseIf Len(strTel) > 24 Then
				strMsg = strMsg & "通報先" & sNo & "：電話番号は24桁まで設定できます。" & vbCrLf
				' IsTabSel lets only the first error switch the tab and take focus; later errors
				' only add lines to the message.
				If Not IsTabSel Then
					Call SelectTab1()
					txtTelNum(sNo).Focus()
				End If
				IsTabSel = True
				IsErr = True
				'             この電話番号は登録できません。
			ElseIf G_slstIgnoreList.IndexOf(VB.Right(strTel, 8)) <> -1 Then
				strMsg = strMsg & "通報先" & sNo & "：この電話番号は登録できません。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab1()
					txtTelNum(sNo).Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
		Next sNo
		
		' No1-6SMS
		For sNo = 1 To WL21A20_TEL_MAXNUM
			' SMS numbers follow the same rules, but their text boxes are indexed from 0, so focus
			' goes to sNo - 1.
			strTel = udtWL21A20NowCfg.strTelNumbSMS(sNo)
			
			If Len(strTel) = 0 Then
			ElseIf Len(strTel) > 24 Then
				strMsg = strMsg & "通報先" & sNo & "：電話番号は24桁まで設定できます。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab1()
					txtTelNumSMS(sNo - 1).Focus()
				End If
				IsTabSel = True
				IsErr = True
			ElseIf G_slstIgnoreList.IndexOf(VB.Right(strTel, 8)) <> -1 Then
				strMsg = strMsg & "通報先" & sNo & "：この電話番号は登録できません。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab1()
					txtTelNumSMS(sNo - 1).Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			
		Next sNo
		
		If IsChkMoji Then
			If Not CanConvMessageCode(udtWL21A20NowCfg.strSyozaiti, False, False, True) Then
				strMsg = strMsg & "所在地情報：使用できない文字があります。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtSyozaiti.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			If Not CanConvMessageCode(udtWL21A20NowCfg.strKeihouOnHd, False, False, True) Then
				strMsg = strMsg & "警報発生ヘッダ：使用できない文字があります。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtHassei.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			If Not CanConvMessageCode(udtWL21A20NowCfg.strKeihouOffHd, False, False, True) Then
				strMsg = strMsg & "警報解除ヘッダ：使用できない文字があります。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtKaijo.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			For sNo = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)
				If Not CanConvMessageCode(udtWL21A20NowCfg.strSettenInputMsg(sNo), False, False, True) Then
					strMsg = strMsg & lblMes(sNo).Text & "：使用できない文字があります。" & vbCrLf
					If Not IsTabSel Then
						Call SelectTab4()
						txtMessage(sNo).Focus()
					End If
					IsTabSel = True
					IsErr = True
				End If
			Next sNo
			
			sLen = CountMojiSuu(udtWL21A20NowCfg.strSyozaiti)
			lblNoSyozaiti.Text = CStr(sLen)
			If sLen > 25 Then
				strMsg = strMsg & lblSyozaiti.Text & "：文字数が設定数を超えています。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtSyozaiti.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			sLen = CountMojiSuu(udtWL21A20NowCfg.strKeihouOnHd)
			lblNoHassei.Text = CStr(sLen)
			If sLen > 8 Then
				strMsg = strMsg & lblHassei.Text & "：文字数が設定数を超えています。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtHassei.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			sLen = CountMojiSuu(udtWL21A20NowCfg.strKeihouOffHd)
			lblNoKaijo.Text = CStr(sLen)
			If sLen > 8 Then
				strMsg = strMsg & lblKaijo.Text & "：文字数が設定数を超えています。" & vbCrLf
				If Not IsTabSel Then
					Call SelectTab4()
					txtKaijo.Focus()
				End If
				IsTabSel = True
				IsErr = True
			End If
			For sNo = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)
				sLen = sTotal + CountMojiSuu(udtWL21A20NowCfg.strSettenInputMsg(sNo))
				lblMojiSuu(sNo).Text = CStr(sLen)
			Next sNo
		End If
		
		strMsg = strMsg & vbCrLf
		strMsg = strMsg & "[OK]ボタンを選択して、設定内容を修正して下さい。"
		
		' All collected lines appear in a single warning, followed by the closing instruction.
		If IsErr Then
			MsgBox(strMsg, MsgBoxStyle.Exclamation, "設定エラー")
			ChkSetting = -1
			Exit Function
		End If
		ChkSetting = 0
	End Function
	
	Private Function UpdateConfigFile() As Short
		
		On Error GoTo ErrorHandler
		
		Dim msg As String
		Dim Ret As Short
		
		' Returns 1 after Yes has run the overwrite handler, 0 for No or when UpdateWlCfg reports
		' no change, and -1 for Cancel. A failed save still returns 1, since the handler gives no
		' result back.
		If UpdateWlCfg = True Then
			msg = "設定内容の変更があります。" & vbCrLf
			msg = msg & "現在の設定を保存しますか？"
			
			Ret = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "設定内容の保存")
			If Ret = MsgBoxResult.Yes Then
				Call MnuOverwriteFile_Click(mnuOverwriteFile, New System.EventArgs())
				UpdateConfigFile = 1
			ElseIf Ret = MsgBoxResult.No Then
				UpdateConfigFile = 0
			Else
				UpdateConfigFile = -1
			End If
		Else
			UpdateConfigFile = 0
		End If
ErrorExit: 
		
		Exit Function
		
ErrorHandler: 
		' If an error is trapped before a value is assigned, the function returns its default 0,
		' so a caller that only stops on -1 carries on.
		If Err.Number <> 2 Then
			Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
			FrmDontShow.G_showLogMsg()
		End If
		Resume ErrorExit
	End Function
End Class

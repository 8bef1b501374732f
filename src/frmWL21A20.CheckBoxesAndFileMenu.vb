' Handles the settings form's editing events and its file menu. Each checkbox, phone-number box
' and numeric control writes its row's value into the shared udtWL21A20NowCfg structure.
' UpdateControls then works out, for the tab currently selected, which controls are enabled, along
' with their tooltips, fonts and character counts. IsUpdateControls is shared state:
' UpdateControls sets it False while it runs and restores it afterwards, and the SMS phone-number
' handler stops early while it is False, so changes made during a redraw are not written back as
' edits. File operations load, save or reset udtWL21A20NowCfg, copy it into udtWL21A20OldCfg after
' a load or a successful save, and call ViewSetData to push it onto the controls. Closing,
' quitting and new-file all go through UpdateConfigFile first, and a result of -1 stops the
' action.
Option Strict Off
Option Explicit On
Partial Friend Class frmWL21A20
    Inherits System.Windows.Forms.Form

#Region "チェックボタンクリックイベント (INチェック, 全解除)"

    '***************************************************************************************
    '機能：入力チェックON/OFF
    '
    '引数：eventSender - 操作されたチェックボックス（TabIndexが行番号）
    '
    '戻値：無し
    '***************************************************************************************
    Private Sub ChkIN1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Checkbox TabIndex is the 1-based row, while the chkIN control arrays are 0-based, so row
        ' 3 reads chkIN1(2) and writes blnIN1(3); the same offset holds in every handler of this
        ' region.
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        ' The box's state is stored before UpdateControls runs so the redraw sees the new value;
        ' UpdateControls itself returns at once if IsUpdateControls is False.
        udtWL21A20NowCfg.blnIN1(Index) = chkIN1(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN2(Index) = chkIN2(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN3(Index) = chkIN3(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN4(Index) = chkIN4(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN5(Index) = chkIN5(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN6(Index) = chkIN6(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN7(Index) = chkIN7(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkIN8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnIN8(Index) = chkIN8(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkZenOrTei_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        ' The row's full-release flag is kept in blnZenkaijo, though the control array is named
        ' chkZenOrTei.
        udtWL21A20NowCfg.blnZenkaijo(Index) = chkZenOrTei(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkTeihuku_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnTeihuku(Index) = chkTeihuku(Index - 1).Checked
        UpdateControls()
    End Sub

#End Region

#Region "SMSチェックボタンクリックイベント (INチェック, 全解除)"

    '***************************************************************************************
    '機能：入力チェックON/OFF
    '
    '引数：eventSender - 操作されたチェックボックス（TabIndexが行番号）
    '
    '戻値：無し
    '***************************************************************************************
    Private Sub ChkINSMS1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Same row mapping as the voice tab: TabIndex row n reads chkINSMS1(n-1) and writes
        ' blnINSMS1(n).
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS1(Index) = chkINSMS1(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS2(Index) = chkINSMS2(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS3(Index) = chkINSMS3(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS4(Index) = chkINSMS4(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS5(Index) = chkINSMS5(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS6(Index) = chkINSMS6(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS7(Index) = chkINSMS7(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkINSMS8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnINSMS8(Index) = chkINSMS8(Index - 1).Checked
        UpdateControls()
    End Sub

    Private Sub ChkTeikiSMS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnTeikiSMS(Index) = chkTeikiSMS(Index - 1).Checked
        ' After the flag changes, if no row with an SMS number still has a scheduled report
        ' ticked, the report time is reset to 0; UpdateControls also disables cmbSMSTeikiJikan in
        ' that case, so the stored time and the combo stay consistent.
        If ChkONTeikiSMS() = False Then
            udtWL21A20NowCfg.intSMSTeikiJikan = 0
        End If
        ' ViewSetData runs before UpdateControls so a cleared time reaches the controls before
        ' enablement is redrawn.
        ViewSetData()
        UpdateControls()
    End Sub

    Private Sub ChkTeihukuSMS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        udtWL21A20NowCfg.blnTeihukuSMS(Index) = chkTeihukuSMS(Index - 1).Checked
        UpdateControls()
    End Sub

    '***************************************************************************************
    '機能：電話番号が登録されている行に定時通報のチェックがあるかを調べる
    '
    '引数：なし
    '
    '戻値：True - チェックあり　/　False - チェックなし
    '***************************************************************************************
    Private Function ChkONTeikiSMS() As Boolean
        Dim i As Integer

        ' Scans the whole blnTeikiSMS range and indexes strTelNumbSMS with the same i, so both
        ' arrays must share the same bounds; a ticked row whose SMS number is empty does not
        ' count. Example: row 2 ticked but blank and row 4 ticked with a number gives True; only
        ' row 2 ticked gives False.
        For i = LBound(udtWL21A20NowCfg.blnTeikiSMS) To UBound(udtWL21A20NowCfg.blnTeikiSMS)
            If udtWL21A20NowCfg.strTelNumbSMS(i) <> "" Then
                If udtWL21A20NowCfg.blnTeikiSMS(i) Then
                    Return True
                End If
            End If
        Next

        ' Also reached when no row is ticked at all.
        Return False
    End Function
#End Region

#Region "電話番号入力 SMS"

    '***************************************************************************************
    '機能：SMS電話番号の入力内容をチェックし、設定データに反映する
    '      空欄になった行はすべてのチェックを外す
    '
    '引数：eventSender - 入力されたテキストボックス（TabIndexが行番号）
    '
    '戻値：なし
    '***************************************************************************************
    Private Sub TxtTelNumSMS_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' Text box TabIndex is the 1-based row, as with the checkboxes, so row n reads
        ' txtTelNumSMS(n-1) and writes strTelNumbSMS(n).
        Dim Index As Short = CType(eventSender, System.Windows.Forms.TextBox).TabIndex
        Dim blnRet As Boolean
        ' The number check runs on every text change, including changes made while the form is
        ' being redrawn, because it comes before the IsUpdateControls guard.
        blnRet = FTextBoxNumberCheck(txtTelNumSMS(Index - 1))

        ' While IsUpdateControls is False the new text is not copied into the config, so text
        ' filled in by code is not taken as an edit.
        If IsUpdateControls = False Then
            Exit Sub
        End If

        ' The text is stored exactly as the box holds it after FTextBoxNumberCheck has run on it.
        udtWL21A20NowCfg.strTelNumbSMS(Index) = txtTelNumSMS(Index - 1).Text

        'テキストボックスが空欄ならば、その行のすべてのチェックを外し、定時通報・保留通報のチェックも全解除する
        If udtWL21A20NowCfg.strTelNumbSMS(Index) = "" Then

            ' Blanking the number clears every SMS flag for that row, so a row without a number
            ' never keeps ticked inputs, scheduled reports or held reports.
            udtWL21A20NowCfg.blnINSMS1(Index) = False
            udtWL21A20NowCfg.blnINSMS2(Index) = False
            udtWL21A20NowCfg.blnINSMS3(Index) = False
            udtWL21A20NowCfg.blnINSMS4(Index) = False
            udtWL21A20NowCfg.blnINSMS5(Index) = False
            udtWL21A20NowCfg.blnINSMS6(Index) = False
            udtWL21A20NowCfg.blnINSMS7(Index) = False
            udtWL21A20NowCfg.blnINSMS8(Index) = False
            udtWL21A20NowCfg.blnTeikiSMS(Index) = False
            udtWL21A20NowCfg.blnTeihukuSMS(Index) = False

        End If

        ' ViewSetData pushes the cleared flags back onto the checkboxes before UpdateControls
        ' disables the row's boxes.
        ViewSetData()
        UpdateControls()

    End Sub

    Private Sub TxtTelNumSMS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Unlike TextChanged this has no IsUpdateControls guard and reads the stored number, not
        ' the box text, so the row clearing depends on what the config last received.
        Dim Index As Short = CType(eventSender, System.Windows.Forms.TextBox).TabIndex

        'テキストボックスが空欄ならば、その行のすべてのチェックを外し、定時通報・保留通報のチェックも全解除する
        If udtWL21A20NowCfg.strTelNumbSMS(Index) = "" Then

            udtWL21A20NowCfg.blnINSMS1(Index) = False
            udtWL21A20NowCfg.blnINSMS2(Index) = False
            udtWL21A20NowCfg.blnINSMS3(Index) = False
            udtWL21A20NowCfg.blnINSMS4(Index) = False
            udtWL21A20NowCfg.blnINSMS5(Index) = False
            udtWL21A20NowCfg.blnINSMS6(Index) = False
            udtWL21A20NowCfg.blnINSMS7(Index) = False
            udtWL21A20NowCfg.blnINSMS8(Index) = False
            udtWL21A20NowCfg.blnTeikiSMS(Index) = False
            udtWL21A20NowCfg.blnTeihukuSMS(Index) = False

        End If
        ' The refresh runs on every leave, even when the row still has a number.
        ViewSetData()
        UpdateControls()
    End Sub

#End Region

#Region "電話通話にヌメリックアップダウンバージョンチェック"

    ''' <summary>
    ''' On leaving a numeric box, FNumericUpDownNumberCheck receives the sender itself rather than
    ''' an indexed control.
    ''' </summary>
    Private Sub NudIN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        'テキストボックスエラーチェック
        FNumericUpDownNumberCheck(eventSender)

    End Sub
#End Region

#Region "電話音声時間"

    Private Sub NudIN_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Numeric boxes use a 0-based TabIndex, unlike the checkboxes, so box 0 writes
        ' lngChatTime(1); changing TabIndex in the designer changes which row is written.
        Dim Index As Short = CType(eventSender, System.Windows.Forms.NumericUpDown).TabIndex

        ' The Decimal Value is converted implicitly under Option Strict Off; no UpdateControls
        ' call follows this change.
        udtWL21A20NowCfg.lngChatTime(Index + 1) = nudIN(Index).Value

    End Sub

#End Region

#Region "INA/INB"

    ''' <summary>
    ''' Reacts to CheckState changes, so a state set from code also runs this handler.
    ''' </summary>
    Private Sub ChkInAB_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = CType(eventSender, System.Windows.Forms.CheckBox).TabIndex

        If chkInAB(Index).CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' Same 0-based TabIndex convention as nudIN, so box 0 writes intSettenType(1). Only
            ' Unchecked stores A_SETTEN; Checked and Indeterminate both store B_SETTEN.
            udtWL21A20NowCfg.intSettenType(Index + 1) = A_SETTEN
        Else
            udtWL21A20NowCfg.intSettenType(Index + 1) = B_SETTEN
        End If

        UpdateControls()

    End Sub

#End Region

    '*****************************************************************************************************
    '機能：表示内容を描画する
    '
    '引数：なし
    '
    '戻値：なし
    '*****************************************************************************************************
    Private Sub UpdateControls()

        ' A call made while a redraw is in progress, or while a caller has switched updates off,
        ' does nothing.
        If IsUpdateControls = False Then
            Exit Sub
        End If

        Dim blnOld As Boolean
        Dim i As Short
        Dim blnTelNoEnabled As Boolean
        Dim blnTmp As Boolean

        ' The flag is cleared so handlers fired by the control changes below skip their work, and
        ' it is restored at the end.
        blnOld = IsUpdateControls
        IsUpdateControls = False

        '通化設定
        If TabControl1.SelectedIndex = 1 Then

            ' Only the selected tab is refreshed: 1 is the voice phone rows, 2 the SMS rows, 0 the
            ' communication settings, 3 the message lengths and 4 the device version. Rows run
            ' from 1 to WL21A20_TEL_MAXNUM, matching the config arrays, while the control arrays
            ' take i - 1.
            For i = 1 To WL21A20_TEL_MAXNUM

                '電話番号が登録されていないときは、その行のすべてのチェックを無効にする
                blnTelNoEnabled = IsTelNumber(udtWL21A20NowCfg.strTelNumb(i))
                blnTmp = True
                ' Each row's frame caption colour is reset to the same dark blue-grey on every
                ' redraw.
                Frame2(i).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(64, 64, 128))

                ' A row's boxes are enabled only when its stored voice number is a non-empty
                ' string.
                If udtWL21A20NowCfg.strTelNumb(i) = "" Then

                    'チェックボックス無効
                    chkIN1(i - 1).Enabled = False
                    chkIN2(i - 1).Enabled = False
                    chkIN3(i - 1).Enabled = False
                    chkIN4(i - 1).Enabled = False
                    chkIN5(i - 1).Enabled = False
                    chkIN6(i - 1).Enabled = False
                    chkIN7(i - 1).Enabled = False
                    chkIN8(i - 1).Enabled = False

                    chkZenOrTei(i - 1).Enabled = False
                    chkTeihuku(i - 1).Enabled = False

                Else

                    'チェックボックス有効
                    chkIN1(i - 1).Enabled = True
                    chkIN2(i - 1).Enabled = True
                    chkIN3(i - 1).Enabled = True
                    chkIN4(i - 1).Enabled = True
                    chkIN5(i - 1).Enabled = True
                    chkIN6(i - 1).Enabled = True
                    chkIN7(i - 1).Enabled = True
                    chkIN8(i - 1).Enabled = True

                    chkZenOrTei(i - 1).Enabled = True
                    chkTeihuku(i - 1).Enabled = True

                End If

                'ツールチップ
                ToolTip1.SetToolTip(chkIN1(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN2(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN3(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN4(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN5(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN6(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN7(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkIN8(i - 1), TTP_INCHK)

                ToolTip1.SetToolTip(chkZenOrTei(i - 1), TTP_ZENKAIJOCHK)
                ToolTip1.SetToolTip(chkTeihuku(i - 1), TTP_TEIHUKUCHK)

                'カラーリセット
                chkZenOrTei(i - 1).Text = "全解除"

            Next
        End If

        'SMS設定
        If TabControl1.SelectedIndex = 2 Then

            ' SMS rows follow the same rule using strTelNumbSMS, and the scheduled and held-report
            ' boxes are disabled together with the input boxes.
            For i = 1 To WL21A20_TEL_MAXNUM

                '電話番号が登録されていないときは、その行のすべてのチェックを無効にする
                blnTelNoEnabled = IsTelNumber(udtWL21A20NowCfg.strTelNumbSMS(i))

                blnTmp = False
                Dim TeihukuTeiki As Boolean = True

                If udtWL21A20NowCfg.strTelNumbSMS(i) = "" Then

                    '通常・定時通報・保留通報
                    chkINSMS1(i - 1).Enabled = False
                    chkINSMS2(i - 1).Enabled = False
                    chkINSMS3(i - 1).Enabled = False
                    chkINSMS4(i - 1).Enabled = False
                    chkINSMS5(i - 1).Enabled = False
                    chkINSMS6(i - 1).Enabled = False
                    chkINSMS7(i - 1).Enabled = False
                    chkINSMS8(i - 1).Enabled = False
                    chkTeikiSMS(i - 1).Enabled = False
                    chkTeihukuSMS(i - 1).Enabled = False

                Else

                    '通常・定時通報・保留通報
                    chkINSMS1(i - 1).Enabled = True
                    chkINSMS2(i - 1).Enabled = True
                    chkINSMS3(i - 1).Enabled = True
                    chkINSMS4(i - 1).Enabled = True
                    chkINSMS5(i - 1).Enabled = True
                    chkINSMS6(i - 1).Enabled = True
                    chkINSMS7(i - 1).Enabled = True
                    chkINSMS8(i - 1).Enabled = True
                    chkTeikiSMS(i - 1).Enabled = True
                    chkTeihukuSMS(i - 1).Enabled = True

                End If

                'ツールチップ
                ToolTip1.SetToolTip(chkINSMS1(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS2(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS3(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS4(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS5(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS6(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS7(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkINSMS8(i - 1), TTP_INCHK)
                ToolTip1.SetToolTip(chkTeikiSMS(i - 1), TTP_TEIKICHK)
                ToolTip1.SetToolTip(chkTeihukuSMS(i - 1), TTP_TEIHUKUCHK)

            Next
        End If

        '通信
        If TabControl1.SelectedIndex = 0 Then

            ' The two notification-mode radio buttons depend only on ChkOnseiTelNo2's result.
            If ChkOnseiTelNo2() = False Then
                rdbTuujouKobetu.Enabled = False
                rdbTuuhouAll.Enabled = False
            Else
                rdbTuujouKobetu.Enabled = True
                rdbTuuhouAll.Enabled = True
            End If

            ' Every SMS control on this tab is enabled only while ChkSMSTelNo returns True; the
            ' report-time combo also needs a numbered row with a scheduled report ticked, matching
            ' the reset in ChkTeikiSMS_CheckedChanged.
            If ChkSMSTelNo() = True Then
                chkSMSKobetuKaijo.Enabled = True

                If ChkONTeikiSMS() Then
                    cmbSMSTeikiJikan.Enabled = True
                Else
                    cmbSMSTeikiJikan.Enabled = False
                End If

                txtSMSTuuhouTejyun.Enabled = True
                ' The background colour is set in each branch along with Enabled, so each box
                ' switches between white and the system Control colour.
                txtSMSTuuhouTejyun.BackColor = System.Drawing.Color.White
                txtSMSCentorNum.Enabled = True
                txtSMSCentorNum.BackColor = System.Drawing.Color.White
            Else
                chkSMSKobetuKaijo.Enabled = False
                cmbSMSTeikiJikan.Enabled = False
                txtSMSTuuhouTejyun.Enabled = False
                txtSMSTuuhouTejyun.BackColor = System.Drawing.SystemColors.Control
                txtSMSCentorNum.Enabled = False
                txtSMSCentorNum.BackColor = System.Drawing.SystemColors.Control
            End If

            ' Mail controls follow the chkMailSiyou checkbox alone, not any phone number.
            If chkMailSiyou.Checked = True Then
                chkMailKobetuKaijo.Enabled = True
                chkMailZenKaijo.Enabled = True
                txtMailSikibetuCode.Enabled = True
                txtMailSikibetuCode.BackColor = System.Drawing.Color.White
                txtMailTuuhouTejyun.Enabled = True
                txtMailTuuhouTejyun.BackColor = System.Drawing.Color.White
                txtMailCentorNum.Enabled = True
                txtMailCentorNum.BackColor = System.Drawing.Color.White
            Else
                chkMailKobetuKaijo.Enabled = False
                chkMailZenKaijo.Enabled = False
                txtMailSikibetuCode.Enabled = False
                txtMailSikibetuCode.BackColor = System.Drawing.SystemColors.Control
                txtMailTuuhouTejyun.Enabled = False
                txtMailTuuhouTejyun.BackColor = System.Drawing.SystemColors.Control
                txtMailCentorNum.Enabled = False
                txtMailCentorNum.BackColor = System.Drawing.SystemColors.Control
            End If

        End If

        'メッセージの文字数更新
        If TabControl1.SelectedIndex = 3 Then

            ' Messages 1 to UBound(strSettenInputMsg) map to lblMes and lblMojiSuu by the same
            ' index. M_intNowMessage picks the one shown bold, and the values 13, 14 and 15 select
            ' the place-name, alarm-on and alarm-off labels below. With M_intNowMessage = 0, as
            ' after a new file, nothing is bold.
            For i = 1 To UBound(udtWL21A20NowCfg.strSettenInputMsg)

                'メッセージを作成
                Dim strTmpMessage As String = MakeMessage(i)

                '現在のメッセージである場合
                If M_intNowMessage = i Then

                    'カレントの設定文を太字にする
                    lblMes(i).Font = New Font(lblMes(i).Font, FontStyle.Bold)

                Else

                    ' A new Font is built from the label's current one on every redraw, changing
                    ' only the style.
                    lblMes(i).Font = New Font(lblMes(i).Font, FontStyle.Regular)

                End If

                Dim intMessageLen As Short
                ' CountMojiSuu counts UTF-16 characters through Len, so a full-width character
                ' counts as one.
                intMessageLen = CountMojiSuu(strTmpMessage)

                '入力した文字数を表示
                lblMojiSuu(i).Text = intMessageLen
            Next

            '設置地名の文字数

            '現在のメッセージである場合
            If M_intNowMessage = 13 Then

                'カレントの設定文を太字にする
                lblSyozaiti.Font = New Font(lblSyozaiti.Font, FontStyle.Bold)

            Else

                lblSyozaiti.Font = New Font(lblSyozaiti.Font, FontStyle.Regular)

            End If

            Dim intMessageLen_Syozaiti As Short
            ' The count turns red only when it exceeds SYOZAITI_INFO_MAX; a count equal to the
            ' limit keeps the normal colour. For example, with a limit of 25, 25 characters stay
            ' black and 26 turn red.
            intMessageLen_Syozaiti = CountMojiSuu(udtWL21A20NowCfg.strSyozaiti)
            '入力した文字数を表示
            lblNoSyozaiti.Text = intMessageLen_Syozaiti

            '文字数が２５文字を超えていたら
            If intMessageLen_Syozaiti > SYOZAITI_INFO_MAX Then
                '文字色を赤にする
                lblNoSyozaiti.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            Else
                '文字色を戻す
                lblNoSyozaiti.ForeColor = System.Drawing.SystemColors.ControlText
            End If

            '警報発生時メッセージの文字数

            '現在のメッセージである場合
            If M_intNowMessage = 14 Then

                'カレントの設定文を太字にする
                lblHassei.Font = New Font(lblHassei.Font, FontStyle.Bold)

            Else

                lblHassei.Font = New Font(lblHassei.Font, FontStyle.Regular)

            End If

            Dim intMessageLen_Hassei As Short
            ' The alarm-on header is checked against HASSEI_HD_MAX in the same way, strictly
            ' greater than the limit.
            intMessageLen_Hassei = CountMojiSuu(udtWL21A20NowCfg.strKeihouOnHd)
            '入力した文字数を表示
            lblNoHassei.Text = intMessageLen_Hassei

            '文字数が８文字を超えていたら
            If intMessageLen_Hassei > HASSEI_HD_MAX Then
                '文字色を赤にする
                lblNoHassei.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            Else
                '文字色を戻す
                lblNoHassei.ForeColor = System.Drawing.SystemColors.ControlText
            End If

            '警報復帰時メッセージの文字数

            '現在のメッセージである場合
            If M_intNowMessage = 15 Then

                'カレントの設定文を太字にする
                lblKaijo.Font = New Font(lblKaijo.Font, FontStyle.Bold)

            Else

                lblKaijo.Font = New Font(lblKaijo.Font, FontStyle.Regular)

            End If

            Dim intMessageLen_Kaijo As Short
            ' The alarm-off header is checked against KAJO_HD_MAX in the same way.
            intMessageLen_Kaijo = CountMojiSuu(udtWL21A20NowCfg.strKeihouOffHd)
            '入力した文字数を表示
            lblNoKaijo.Text = intMessageLen_Kaijo

            '文字数が８文字を超えていたら
            If intMessageLen_Kaijo > KAJO_HD_MAX Then
                '文字色を赤にする
                lblNoKaijo.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            Else
                '文字色を戻す
                lblNoKaijo.ForeColor = System.Drawing.SystemColors.ControlText
            End If

        End If

        'バージョン
        If TabControl1.SelectedIndex = 4 Then
            ' Every '?' in wl21Ver is shown as a space.
            lblWL21Ver.Text = "通報装置のソフトウェアバージョン：" & wl21Ver.Replace("?"c, " "c)
        End If
        ' The main-unit version label is refreshed on every call, whichever tab is selected; an
        ' empty G_strTipVersion shows ??? instead.
        If G_strTipVersion <> "" Then
            lblVersion.Text = "本体バージョン " & G_strTipVersion
        Else
            lblVersion.Text = "本体バージョン ???"
        End If

        ' blnOld is always True here because a False flag exits at the top, so this turns the
        ' handlers back on.
        IsUpdateControls = blnOld

    End Sub

    '*****************************************************************************************************
    '機能：指定した文字列の文字数を数える
    '
    '引数：S - 文字数をカウントする文字列
    '
    '戻値：文字数
    '*****************************************************************************************************
    Private Function CountMojiSuu(ByRef S As String)

        ' No return type is declared, so under Option Strict Off the result is an Object holding
        ' Len's Integer, which callers store in a Short; Len of a Nothing string gives 0.
        CountMojiSuu = Len(S)

    End Function

#Region "データの更新（設定プログラムを閉じる前にデータ更新をし、設定プログラムを閉じる）"

    '***************************************************************************************
    '機能　：データ更新（フォームの終了）を確認した後、更新（フォームを閉じる）を行う
    '引数　：キャンセルするかどうか
    '戻り値：なし
    '備考　：なし
    '***************************************************************************************
    Private Sub FrmWL21A20_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The incoming Cancel value is copied so a cancel already requested is kept;
        ' UpdateConfigFile returning -1 forces it True.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim nRet As Short

        'データ更新の確認とデータ更新
        nRet = UpdateConfigFile()
        ' UpdateConfigFile returning -1 keeps the form open, and any other result lets the close
        ' go ahead.
        If nRet = -1 Then
            Cancel = True '閉じない

        Else
            ' FrmDontShow is closed only when the quit flag is set or the user closed the window;
            ' other close reasons leave it open.
            If G_blnEndOfApp Or UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                FrmDontShow.Close()
            End If
        End If
        ' Writing the value back is what actually cancels or allows the close.
        eventArgs.Cancel = Cancel
    End Sub

#End Region

#Region "ファイルメニュー"
    '***************************************************************************************
    '機能：閉じるメニュー
    '
    '引数：eventSender As System.Object
    '      eventArgs As System.EventArgs
    '
    '戻値：なし
    '***************************************************************************************
    Public Sub MnuEndOfApp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEndOfApp.Click
        Dim nRet As Short

        'データ更新の確認とデータ更新
        nRet = UpdateConfigFile()
        ' The config check runs here and again in FormClosing when Me.Close raises it; a -1 here
        ' stops before the quit flag is set.
        If nRet = -1 Then
            Exit Sub
        End If

        ' Setting G_blnEndOfApp before Close makes FormClosing close FrmDontShow whatever the
        ' close reason is.
        G_blnEndOfApp = True
        Me.Close()

    End Sub
#End Region

    Public Sub MnuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFile.Click

    End Sub

#Region "ファイルを開く"
    ''' <summary>
    ''' Loads sFile into udtWL21A20NowCfg. Returns True only when reading and display both succeed;
    ''' it returns False on a -1 from ReadConfigFile or on any trapped error, which is logged and
    ''' shown. The wait cursor is restored on every path.
    ''' </summary>
    Private Function DoFileOpen(ByRef sFile As String) As Boolean

        '**** ｴﾗｰｼｭｰﾃｨﾝｸﾞ ****
        On Error GoTo DoFileOpen_ERR

        '処理中マウスポインタ
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        '戻り値初期化（失敗）
        DoFileOpen = False

        '設定ファイル読込み
        If ReadConfigFile(sFile, Me.Handle.ToInt32) = -1 Then
            ' A failed read leaves the file name, the title bar and the old copy untouched.
            GoTo DoFileOpen_EXT
        End If

        '※設定ファイルを読み込んだ後にコントロールのＶａｌｕｅｍ・Ｔｅｘｔが変更された時にＥｖｅｎｔイベント（Ｃｈｅｃｋ  Ｃｈａｎｇｅ）により
        '　文書変更扱いとされ終了時に操作を確認する”再変更”になるのを防ぐためG_intEditWlTypeの値も変更しておく

        G_strEditFileName = sFile
        G_intEditWlType = udtWL21A20NowCfg.intWlType     '通報装置の種別

        ' The title is refreshed after the file name is recorded, so it shows the newly loaded
        ' name.
        Call SetTitleBar()

        'NOWデータをOLD退避
        WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)

        'データを表示に出力
        Call ViewSetData()

        '戻り値（成功）
        DoFileOpen = True

        ' Skips the error block, so the success path only restores the cursor.
        GoTo DoFileOpen_EXT

        '**** エラートラップ ****
DoFileOpen_ERR:
        '処理中マウスポインタ
        Me.Cursor = System.Windows.Forms.Cursors.Default

        'ユーザログ出力
        Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
        ' The error path then falls through to DoFileOpen_EXT, which restores the cursor again,
        ' and the function returns False.
        FrmDontShow.G_showLogMsg()

        '終了
DoFileOpen_EXT:
        '処理中マウスポインタ
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Function

#End Region

#Region "ヘルプメニュー"
    '***************************************************************************************
    '機能：ヘルプ
    '
    '引数：eventSender As System.Object
    '      eventArgs As System.EventArgs
    '
    '戻値：なし
    '***************************************************************************************
    Public Sub MnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click

    End Sub

#End Region

#Region "メニューバー  バージョン表示"
    '***************************************************************************************
    '機能： バージョン表示
    '
    '引数：eventSender As System.Object
    '      eventArgs As System.EventArgs
    '
    '戻値：なし
    '***************************************************************************************
    Public Sub MnuViewVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewVersion.Click

        'バージョン
        FrmAbout.ShowDialog()

    End Sub
#End Region

#Region "ファイル (設定ファイル作成)"

    '***************************************************************************************
    '機能：設定ファイルを名前をつけて保存
    '
    '引数：なし
    '戻値：なし
    '***************************************************************************************
    Public Sub MnuMakeConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMakeConfigFile.Click

        ' MakeZenkaiTeidenTeiki runs before On Error is set, so an error raised by it is not
        ' handled by ERR_Disp.
        Dim sTmp As String

        'メッセージデフォルト
        MakeZenkaiTeidenTeiki()

        '**** エラートラップ ****
        On Error GoTo ERR_Disp

        '----------------------------------------------------------------------
        '   設定ファイル：保存
        '----------------------------------------------------------------------

        '通信設定ファイル保存
        dlgFileActionOpen.DefaultExt = "*.INI"
        ' Both dialogs get the same extension, filter and title, but only the save dialog is
        ' shown; the open dialog just carries the chosen name afterwards.
        dlgFileActionSave.DefaultExt = "*.INI"
        dlgFileActionOpen.Filter = "設定ファイル (*.INI)|*.INI"
        dlgFileActionSave.Filter = "設定ファイル (*.INI)|*.INI"
        dlgFileActionOpen.Title = "名前をつけて保存"
        dlgFileActionSave.Title = "名前をつけて保存"
        ' The current file name is offered only when one is set; otherwise the dialog's own file
        ' name is left as it is.
        If Trim(G_strEditFileName) <> "" Then
            dlgFileActionOpen.FileName = G_strEditFileName
            dlgFileActionSave.FileName = G_strEditFileName
        End If

        dlgFileActionOpen.CheckFileExists = True ' ファイルが存在しない場合は警告を表示
        dlgFileActionOpen.CheckPathExists = True ' パスが存在しない場合は警告を表示
        dlgFileActionSave.CheckPathExists = True
        dlgFileActionOpen.ShowReadOnly = False           ' 読み取り専用チェックボックスは表示しない
        'ダイアログを表示し、何も押さなかったときは設定ファイルの作成は行われない
        If dlgFileActionSave.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            ' Cancel jumps to EventExit, which only restores the cursor.
            GoTo EventExit
        End If
        ' The wait cursor is set only after a file has been chosen.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor    '処理中マウスポインタ

        '設定ファイル保存
        dlgFileActionOpen.FileName = dlgFileActionSave.FileName

        ' The chosen path is copied to the open dialog and into sTmp, which is what SaveConfigFile
        ' receives.
        sTmp = dlgFileActionOpen.FileName
        ' SaveConfigFile returning 0 means the file was saved: the new name and title are
        ' recorded, and Now is copied to Old so the change check sees no difference. Any other
        ' result leaves them as they were.
        If SaveConfigFile(sTmp, False, Me.Handle.ToInt32) = 0 Then

            'ファイル名を再設定
            G_strEditFileName = dlgFileActionOpen.FileName

            Call SetTitleBar()

            'NOWデータをOLD退避
            WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)

        Else
            'キャンセル終了
        End If
        GoTo EventExit

EventExit:

        Me.Cursor = System.Windows.Forms.Cursors.Default       '通常マウスポインタ
        Exit Sub

ERR_Disp:

        ' Error number 2 ends quietly with no log; any other error is logged and shown before the
        ' cursor is restored.
        If Err.Number <> 2 Then
            'ユーザログ出力
            Call ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
            FrmDontShow.G_showLogMsg()
        End If

        'エラー終了
        Resume EventExit

    End Sub

#End Region

#Region "ファイル (新規作成)"

    '***************************************************************************************
    '機能：新規作成
    '
    '引数：eventSender As System.Object
    '      eventArgs As System.EventArgs
    '
    '戻値：なし
    '***************************************************************************************
    Public Sub MnuNewConfigFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewConfigFile.Click

        Dim nRet As Short

        'データ更新の確認とデータ更新
        nRet = UpdateConfigFile()

        '表示中のページを操作対象とする
        M_intNowMessage = 0

        ' M_intNowMessage is cleared before the -1 check, so it is reset even when the new-file
        ' action is cancelled.
        If nRet = -1 Then
            Exit Sub
        End If

        '設定値をデフォルト値に設定
        Call ResetConfigData()

        'データを表示に出力
        Call ViewSetData()
        ' ResetConfigData fills in the defaults, ViewSetData shows them, and UpdateControls
        ' redraws enablement for the selected tab.
        Call UpdateControls()

    End Sub

#End Region


End Class

' Runs the wizard that moves settings between this application and the unit over a serial port.
' The user picks a port, the port opens when "Next" is clicked, and once the unit announces itself
' at power-on the form does one of two things. It either reads every setting item twice and
' compares the copies, or writes every item and then the EEPROM image. The SerialPort DataReceived
' handler reads a line or a length byte and hands it to Jusin on the port's thread, while
' Timer1_Tick on the UI thread sends commands and reads reply bodies. Both sides drive one shared
' state: trFlg (the phase), trStep (the step within it), msFlg (the item), tr1stOr2nd (first or
' second read) and SorB (what the handler reads). tmrStep1 watches the system's port list until
' the port is opened, and the chosen port name is kept in COM.txt beside the executable.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
'=========================================================================
'　機能： Whitelock21A20設定アプリケーション
'　　　　設定データの読み込み及び書き込みを行う
'　返り： なし
'=========================================================================
''' <summary>
''' Wizard form that opens the chosen serial port, waits for the unit to power up, and then either
''' reads every setting twice to verify it or, with M_IsReadMode False, writes every setting to the
''' unit. Read values are handed to udtWL21A20NowCfg only when the form is closed with "閉じる".
''' </summary>
Friend Class FrmSendData21
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    'モジュール内定数宣言
    '---------------------------------------------------------------------------
    Const MODULE_NAME As String = "FrmSendData21."

    '読み込みモードフラグ
    Public M_IsReadMode As Boolean      'True:本体の設定を読み込む False:本体に設定を書く

	''' <summary>
	''' Set only by the Cancel/Close button; while True, Activated closes the form again and
	''' ViewBottomMsg ignores every message.
	''' </summary>
	Private blnUnloadMe As Boolean      'True:明示的にアンロードする
	Private intStepNumb As Short        'ウィザードの何ステップ目か

    ''' <summary>
    ''' Snapshot of the port names, taken at Load and replaced by TmrStep1_Tick when the number of
    ''' ports changes; each new list is compared with it to find the port that appeared or vanished.
    ''' </summary>
    Private PortListG() As String '起動時にあったCOM
    ''' <summary>
    ''' Restored from COM.txt at Load and set by CmdCom_Click; whenever the combo list is rebuilt,
    ''' the entry equal to this name is selected again.
    ''' </summary>
    Private useComNameF As String '通信で使うCOM（フォーム内で使っている）
    ''' <summary>
    ''' Lets code running on the serial port's thread append to TextBox1 through Invoke, since the
    ''' control may only be touched on the UI thread.
    ''' </summary>
    Public Delegate Sub AddDataDelegate(ByVal str As String)

#Region "シリアル関係"
#Region "受信時"
    ''' <summary>
    ''' Runs on the UI thread when invoked and appends exactly what it is given; callers supply
    ''' their own vbCrLf.
    ''' </summary>
    Private Sub AddData(str As String)
        TextBox1.Text &= str
    End Sub

    ''' <summary>
    ''' SerialPort raises this on a secondary thread, here once at least one byte has arrived
    ''' (ReceivedBytesThreshold is 1), so it may run several times for one reply.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As System.Object, _
        e As System.IO.Ports. _
        SerialDataReceivedEventArgs) _
        Handles SerialPort1.DataReceived


        Dim RBuf1(200) As Byte
        Dim d As AddDataDelegate
        d = AddressOf AddData

        Try
            ' SorB 0 reads one CR-ended line (NewLine is set in CmdNext_Click). SorB 1 reads rCnt
            ' bytes into rBuf, which the read phases use with rCnt 1 to take only the length byte.
            ' SorB 2 takes all buffered text. Any other value, such as -1, reads nothing and
            ' leaves the bytes in the port's buffer for Timer1_Tick.
            If SorB = 0 Then '--> WL21が送信
                strDataReceived = SerialPort1.ReadLine
            ElseIf SorB = 1 Then
                SerialPort1.Read(rBuf, 0, rCnt)
            ElseIf SorB = 2 Then
                strDataReceived = SerialPort1.ReadExisting
            End If
        Catch ex As Exception
            ' A failed read puts the exception text into strDataReceived, so Jusin sees it as a
            ' reply; it equals neither "21A20" nor "OK", so every phase simply keeps waiting.
            strDataReceived = ex.Message
        End Try
        ' Jusin is called even when nothing was read; with SorB -1 it only re-checks trFlg and
        ' trStep, and states whose step has already moved on do nothing.
        Jusin()
    End Sub
#End Region

#End Region

#Region "テストログファイルにデータを書き込む"
    ''' <summary>
    ''' This runs after a successful read or write and after a verify error. It appends a timestamp,
    ''' the header "設定読み込み" or "設定書き込み" and the whole monitor text from TextBox1.
    ''' </summary>
    Private Sub TransLogWrite()
        ' Appends one record to the log file G_LOGTXTF_NAME in the executable's folder. The file
        ' must already exist: ReadAllText throws otherwise, and this method has no handler of its
        ' own.
        Dim tmpFile As String
        Dim logText As String = ""
        'ファイル書き込み　開始*************************************************************************
        'logTextを取得
        tmpFile = My.Application.Info.DirectoryPath.ToString & "\" & G_LOGTXTF_NAME
        ' Code page 932 is Shift-JIS, the same encoding used for COM.txt, so the Japanese headers
        ' and monitor text are stored as the file already holds them.
        Dim sjisEnc As Encoding = Encoding.GetEncoding(932)
        logText = System.IO.File.ReadAllText(tmpFile, sjisEnc)

        'ファイルに追記する
        Dim dtNow As DateTime = DateTime.Now
        'logTextを取得
        logText = System.IO.File.ReadAllText(tmpFile, sjisEnc)

        ' The first append writes the current time and a header chosen by mode, each on its own
        ' line, e.g. a timestamp line followed by "設定書き込み" after a write.
        System.IO.File.AppendAllText(tmpFile, dtNow.ToString + vbCrLf + VB.IIf(M_IsReadMode, "設定読み込み", "設定書き込み") + vbCrLf, sjisEnc)

        'logTextを取得
        logText = System.IO.File.ReadAllText(tmpFile, sjisEnc)

        ' TextBox1 holds everything since CmdNext_Click cleared it: the port-open line, each
        ' command after "->", replies after "<-", hex dumps of the bodies and the verify results.
        ' After an error it ends at the failing item.
        System.IO.File.AppendAllText(tmpFile, TextBox1.Text + vbCrLf, sjisEnc)
        'ファイル書き込み　終了*************************************************************************
    End Sub
#End Region

#Region "イベント"
	''' <summary>
	''' Besides the user's click, the "ERR" state in Timer1_Tick reaches this through PerformClick;
	''' after Step3 the same button is captioned "閉じる".
	''' </summary>
	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' The flag is set before Close so that, should the form be activated again without
		' closing, Activated closes it once more.
		blnUnloadMe = True
		Close()
    End Sub

	''' <summary>
	''' Checks the chosen port, opens it and arms the power-on wait. From here on no code runs until
	''' the unit sends its announcement, which the DataReceived handler passes to Jusin.
	''' </summary>
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        Dim IsUseC As Boolean
        Dim ComPList() As String
        Dim msg As String

        '通信ポートが選択されているか
        If useComNo = -1 Then '通信ポートが存在しない場合を追加
            msg = "通信ポートが選択されていません。" & vbCrLf
            msg = msg & "OKを押して通信ポートを選択して下さい。"

            VB.MsgBox(msg, MsgBoxStyle.Information, "通信ポート設定エラー")
            Exit Sub
        End If
        'もう一度、通信ポートの存在を確認する
        ComPList = System.IO.Ports.SerialPort.GetPortNames
        ' The list is fetched again because the cable may have been pulled after the port was
        ' chosen; G_CheckComm decides whether useComNo is still among the current names.
        IsUseC = G_CheckComm(useComNo, ComPList)
        If IsUseC = False Then
            msg = "選択されているポート COM" & useComNo & " は使用できません。" & vbCrLf
            msg = msg & "USBケーブルの接続を確認して下さい。"
            VB.MsgBox(msg, MsgBoxStyle.Information, "ポートオープンエラー")
            Exit Sub
        End If

        'ポート存在確認ループ停止
        tmrStep1.Stop()

        'コンボボックスをロック
        cmdCom.Enabled = False

        '通信ポートをオープンする
        SerialPort1.PortName = "COM" & useComNo
        ' CR ends every line both ways: WriteLine sends commands with CR, and ReadLine in the
        ' handler and in Timer1_Tick splits replies at CR.
        SerialPort1.NewLine = Chr(13)
        ' A threshold of 1 makes the handler fire on the first byte, which the read phases need in
        ' order to take the single length byte ahead of the body.
        SerialPort1.ReceivedBytesThreshold = 1

        Dim dataPutResult As Short
        ViewBottomMsg("COM" & useComNo & "をオープンしています・・・", ColorTranslator.ToOle(Color.Blue))

        '実際にオープンを行う
        If SerialPort1.IsOpen = False Then
            Try
                ' When the port is already open it is used as it is, with the settings just
                ' assigned.
                SerialPort1.Open()
            Catch ex As Exception
                ' On a failed open the form stays at step 1: port choice is unlocked and port
                ' watching resumes, so another port can be picked and Next clicked again.
                VB.MsgBox(ex.Message)
                ' Another port can be chosen again.
                cmdCom.Enabled = True
                tmrStep1.Start()
                Exit Sub
            End Try
        End If

        ' The monitor is cleared so that TransLogWrite later logs only this transfer.
        TextBox1.Clear()
        ViewBottomMsg("COM" & useComNo & "で接続しています", ColorTranslator.ToOle(Color.Blue))

        TextBox1.Text = "COM" & useComNo & " Open" & vbCrLf

        Array.Clear(rBuf, 0, UBound(rBuf, 1))

        ' Step2 shows the power-on instruction and disables Next, so the port cannot be opened a
        ' second time by another click.
        dataPutResult = Step2()
        ' SorB 0 makes the handler read whole lines, which the announcement needs; the first
        ' transfer is the first read (tr1stOr2nd 1), and tEnd is cleared.
        SorB = 0
        tr1stOr2nd = 1
        tEnd = False
        ' Discarding both buffers drops anything the unit sent before, so the first line Jusin
        ' sees comes from the power-on that follows.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        TextBox1.Text &= "機種コード受信待ち" & vbCrLf
        TextBox1.Text &= "WhiteLock21A20の電源を入れて下さい" & vbCrLf & "<-" & vbCrLf
        ' "PUP" is set last, after the buffers are ready; from then on Jusin waits for the line
        ' "21A20". Timer1 ignores this phase.
        trFlg = "PUP"
	End Sub

	''' <summary>
	''' A close that was asked for with blnUnloadMe set is repeated whenever the form comes back to
	''' the front.
	''' </summary>
	Private Sub FrmSendData21_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If blnUnloadMe = True Then
			Close()
		End If
	End Sub

	''' <summary>
	''' Ctrl+Shift+D opens FrmDontShow from anywhere on this form.
	''' </summary>
	Private Sub FrmSendData21_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If KeyCode = System.Windows.Forms.Keys.D Then
			If eventArgs.Control And eventArgs.Shift Then
				FrmDontShow.Show()
			End If
		End If

	End Sub

	''' <summary>
	''' Resets the wizard, restores the last port, fills the port list and starts both timers before
	''' showing step 1. The form may be shown again for another transfer, so every control state is
	''' set here.
	''' </summary>
	Private Sub FrmSendData21_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        ' Timer1 is off during setup and is restarted below with trFlg empty, so its ticks do
        ' nothing until CmdNext_Click and Jusin set a phase.
        Timer1.Enabled = False

		blnUnloadMe = False
		cmdNext.Enabled = True
		cmdNext.Visible = True
		' The caption must read "ｷｬﾝｾﾙ" at start, because FormClosing copies or reports settings
		' only when it reads "閉じる".
		cmdCancel.Text = "ｷｬﾝｾﾙ"
        cmdCom.Enabled = True

        TextBox1.Clear()

        ' COM.txt holds the last port chosen with CmdCom_Click. When it is missing it is created
        ' empty and useComNameF is empty, so no port is preselected.
        If File.Exists(My.Application.Info.DirectoryPath.ToString & "\COM.txt") Then

            Dim sjisEnc As System.Text.Encoding = _
                    System.Text.Encoding.GetEncoding("Shift_Jis")

            Dim sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath.ToString & "\COM.txt", sjisEnc)

            ' The whole file becomes the name, so it matches a combo entry only if it holds
            ' exactly a port name such as "COM5"; CmdCom_Click writes it with no line break.
            useComNameF = sr.ReadToEnd()
            sr.Close()

        Else

            useComNameF = ""

            ' ファイルを作成する（デフォルト動作ではファイルが上書きされる）
            Using fs As IO.FileStream = IO.File.Create(My.Application.Info.DirectoryPath.ToString & "\COM.txt")
                ' 必要であればここでファイルストリームへの書き込みを行う
                ' 今回は何もしない
                ' （デフォルト動作ではファイルが上書きされる）

            End Using

        End If

        PortListG = System.IO.Ports.SerialPort.GetPortNames

        cmbPortName.Items.Clear()
        ' Entry 0 is a prompt, not a port; CmdCom_Click ignores it, and the port names start at
        ' index 1.
        cmbPortName.Items.Add("通信ポートを選択して下さい")
        Dim strPortName As String
        For Each strPortName In PortListG
            cmbPortName.Items.Add(strPortName)
        Next

        cmbPortName.SelectedIndex = 0

        Dim o As Object

        For Each o In cmbPortName.Items

            ' With Option Strict Off the Object item is compared late-bound with the string. When
            ' no entry matches, the prompt at index 0 stays selected.
            If o = useComNameF Then
                cmbPortName.SelectedItem = useComNameF


            End If

        Next

        ' Clearing the phase here keeps a tick from acting on a phase left by an earlier transfer,
        ' since these variables are not fields of this form.
        trStep = 0
        trFlg = ""
        Timer1.Interval = 100
        Timer1.Start()


        ViewBottomMsg(" ", ColorTranslator.ToOle(Color.Black))

		pctProgress.Visible = False

		' The title follows the mode: "設定内容を読み込む" when reading, "設定内容の転送" when writing.
		Text = VB.IIf(M_IsReadMode, "設定内容を読み込む", "設定内容の転送").ToString

        ' Port watching starts before the step-1 text; TmrStep1_Tick keeps running until
        ' CmdNext_Click stops it.
        tmrStep1.Start()
        Step1()
    End Sub
#Region "フォームを閉じるとき"
    ''' <summary>
    ''' Runs on every close: the Cancel button, the "ERR" path, the "閉じる" button after Step3, or the
    ''' window's own close box.
    ''' </summary>
    Private Sub FrmSendData21_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' If closing the port throws, the message is shown and the method leaves at once; the
        ' timers keep running, the main window is not shown again and no settings are copied.
        If SerialPort1.IsOpen Then
            Try
                SerialPort1.Close()
            Catch ex As Exception
                VB.MsgBox(ex.Message)
                Exit Sub
            End Try
        End If

        Timer1.Stop()
        tmrStep1.Stop()

        ' The main window is made visible again whatever the result of the transfer.
        frmWL21A20.Visible = True

        ' "閉じる" is set only in Step3, after every item and the EEPROM have passed the double read,
        ' or have been written. Any other close leaves the main configuration untouched, and so does
        ' a write.
        If cmdCancel.Text = "閉じる" And Not M_IsReadMode Then
            ' After a write nothing is copied; the main window is only told through DataWrited.
            frmWL21A20.DataWrited()
        ElseIf cmdCancel.Text = "閉じる" Then
            'キャンセルボタンの文字が「閉じる」のとき
            '一時設定用変数の値（and 予約語）を実設定用構造体に格納する
            udtWL21A20NowCfg.strSyozaiti = tmpSyozaiti

            ' Each item was stored only after its second read matched the first, and the EEPROM
            ' bytes only after they matched too; otherwise the caption would not be "閉じる".
            udtWL21A20NowCfg.strKeihouOnHd = tmpKeihouOnHd

            udtWL21A20NowCfg.strKeihouOffHd = tmpKeihouOffHd


            ' The array is cloned, so later reads into tmpSettenInputMsg do not change the stored
            ' configuration; the strings in it cannot change in place.
            udtWL21A20NowCfg.strSettenInputMsg = CType(tmpSettenInputMsg.Clone, String())

            ' EEPtoIntSet runs after the text items are stored and before DataReaded redisplays
            ' the main window; the EEPROM bytes it can use are in tmpEEPRD, with their count in
            ' tmpEEPRNo, as set at the end of the "REP" phase.
            EEPtoIntSet()
            frmWL21A20.DataReaded() '再表示

        End If

    End Sub
#End Region
#End Region

#Region "作業ステップ設定用プロシージャ"

#Region "ステップ１"
    ''' <summary>
    ''' Shows the step-1 instructions for the current mode. Any error, such as a missing Step1.bmp,
    ''' is reported through ErrMsg and the log window, and the texts already set stay on screen.
    ''' </summary>
    Private Sub Step1()

        On Error GoTo labErr

        intStepNumb = 1


        'メインメッセージ
        Dim strMsg As String
        strMsg = ""

        If M_IsReadMode Then
            'Readメソッドでコンフィグ情報を読み込む
            If G_intEditWlType = WL21A20A Then '事前にWL21、WL21A20のどちらにするかを設定

                strMsg = strMsg & G_OEM_SNAME_21A20

            Else

                strMsg = strMsg & G_OEM_SNAME_21A20

            End If
            ' The modes differ only in the particle: a read transfers "から" (from) the unit, a
            ' write "に" (to) it.
            strMsg = strMsg & " から設定内容を転送します。"

        Else
            'writeメソッドでコンフィグ情報を書き込む
            If G_intEditWlType = WL21A20A Then '事前にWL21、WL21A20のどちらにするかを設定

                strMsg = strMsg & G_OEM_SNAME_21A20

            Else

                strMsg = strMsg & G_OEM_SNAME_21A20

            End If

            strMsg = strMsg & " に設定内容を転送します。"
        End If
        strMsg = strMsg & "画面の指示に従って作業をしてください。" & vbCrLf
        strMsg = strMsg & "作業を中止するときは [ｷｬﾝｾﾙ] ボタンをクリックし"
        strMsg = strMsg & "てください。"
        ' lblMainMsg keeps this text for the rest of the wizard; later steps change only
        ' lblStepMsg and lblStepNumb.
        lblMainMsg.Text = strMsg

        lblStepNumb.Text = "STEP 1"

        strMsg = ""
        strMsg = strMsg & "1.WhiteLock21A20本体の電源をOFFにします。" & vbCrLf
        strMsg = strMsg & "2.外部信号入力に信号線が接続されている場合は、入力プラグ（端子台）を抜きます。" & vbCrLf
        strMsg = strMsg & "3.ACアダプタをコンセントに差し込み、WhiteLock21A20本体のDC-INにプラグを差し込みます(電源スイッチはまだONにしないで下さい)。" & vbCrLf
        strMsg = strMsg & "4.パソコンとWhiteLock21A20本体の「設定」を付属のUSBケーブルで接続します(USBケーブルを挿してから通信が可能になるまでに数秒程度かかります)。" & vbCrLf
        strMsg = strMsg & "5.通信ポートの選択がまだの場合は、下のプルダウンメニューから通信ポートを選択し［選択］をクリックします。" & vbCrLf
        strMsg = strMsg & "※ポート番号の指定方法がわからないときは取扱説明書を参照ください。" & vbCrLf
        strMsg = strMsg & "6.［次へ］をクリックして下さい。"
        lblStepMsg.Text = strMsg

        ' The step pictures are loaded from the executable's folder, so Step1.bmp, Step2.bmp and
        ' Step3.bmp must sit beside it.
        imgPctView.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Step1.bmp")

labEnd:
        Exit Sub
labErr:
        ' Erl() is passed so that ErrMsg can record where the error happened, along with
        ' MODULE_NAME.
        ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
        FrmDontShow.G_showLogMsg()
        Resume labEnd
    End Sub
#End Region

#Region "ステップ２"
    ''' <summary>
    ''' Shows the power-on instruction and the progress bar. It returns -1 only when an error is
    ''' caught, and 0, the default, otherwise.
    ''' </summary>
    Private Function Step2() As Short

        On Error GoTo labErr

        intStepNumb = 2
        lblStepNumb.Text = "STEP 2"

        Dim strMsg As String
        strMsg = ""
        strMsg = strMsg & "本体の電源をONにします。" & vbCrLf
        strMsg = strMsg & "ONにすると、すぐに設定内容の転送が始まります"
        lblStepMsg.Text = strMsg
        imgPctView.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Step2.bmp")
        'プログレスバー表示
        prgCommStep.Value = 0
        pctProgress.Visible = True
        ' Next stays disabled for the rest of the wizard; Step3 later hides it.
        cmdNext.Enabled = False
        ' Refresh repaints at once, since the rest of CmdNext_Click runs before the message loop
        ' can paint.
        Refresh()
labEnd:
        Exit Function
labErr:
        ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
        FrmDontShow.G_showLogMsg()
        Step2 = -1
        Resume labEnd
    End Function
#End Region

#Region "ステップ３"
    ''' <summary>
    ''' Closes the port if open; a failed close shows its message and the port's state is left as it
    ''' is.
    ''' </summary>
    Private Sub PortClose()
        If SerialPort1.IsOpen Then
            Try
                SerialPort1.Close()
            Catch ex As Exception
                VB.MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the completion screen once a read has verified everything or a write has had all its
    ''' replies. The port is closed first, outside the error handler; PortClose catches its own
    ''' exception.
    ''' </summary>
    Private Sub Step3()

        PortClose()

        On Error GoTo labErr

        intStepNumb = 2 '2-1-3では3→2
        ' The step label no longer shows a number here but a title for the final check.
        lblStepNumb.Text = "転送終了後の確認"

        Dim strMsg As String
        If M_IsReadMode Then
            strMsg = "転送は正常に終了しました。" & vbCrLf
            strMsg = strMsg & "本体の電源を切ってUSBケーブルを外して下さい。" & vbCrLf
            strMsg = strMsg & "[閉じる]ボタンをクリックすると設定画面に戻ります。"
        Else
            strMsg = ""
            strMsg = strMsg & "設定は正常に終了しました。" & vbCrLf
            strMsg = strMsg & "設定された内容を実際に動作させて、確認した後でご利用下さい。" & vbCrLf
            strMsg = strMsg & "また、本体の取り付けは取扱説明書をご覧下さい。" & vbCrLf
            strMsg = strMsg & "[閉じる]ボタンをクリックすると設定画面に戻ります。"
        End If
        lblStepMsg.Text = strMsg

        imgPctView.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Step3.bmp")
        ' This caption is the signal FormClosing uses to copy the read settings back, or after a
        ' write to tell the main window.
        cmdCancel.Text = "閉じる"
        ' With Next hidden, the only control left is the button now captioned "閉じる".
        cmdNext.Visible = False

        pctProgress.Visible = False

        'メッセージエリアのクリア
        strMsg = ""
        ' ViewBottomMsg returns at once on an empty string, so the bottom label keeps the last
        ' message, "読み込み終了" or "書き込み終了".
        ViewBottomMsg(strMsg, ColorTranslator.ToOle(Color.Black))
labEnd:
        Exit Sub
labErr:
        ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl())
        FrmDontShow.G_showLogMsg()
        Resume labEnd
    End Sub
#End Region

    '========================================================================
    '　機能：　画面下部のメッセージを表示する。
    '========================================================================
    Private Sub ViewBottomMsg(ByRef strMsg As String, ByRef lngForeColor As Integer)
        ' While the form is being unloaded nothing is shown, and an empty message changes nothing.
        If blnUnloadMe = True Then Exit Sub
        If strMsg = "" Then Exit Sub

        ' The colour arrives as an OLE colour integer, which callers make with
        ' ColorTranslator.ToOle, and is turned back into a Color here.
        pctBottomMsg.ForeColor = ColorTranslator.FromOle(lngForeColor)
        lblBottomMsg.Text = strMsg
        ' The message is painted at once, because callers often go on with work on the UI thread
        ' before the message loop runs.
        pctBottomMsg.Refresh()
    End Sub

    ''' <summary>
    ''' Starts the version query after the power-on handshake. SorB -1 keeps the handler from
    ''' reading, so the reply stays in the buffer until Timer1_Tick takes it with ReadLine on the
    ''' next tick.
    ''' </summary>
    Private Sub VersionReadStart()
        Array.Clear(rBuf, 0, UBound(rBuf, 1))
        SorB = -1
        ' rCnt and sCnt are set here; the version reply itself is read as a line, not by count.
        rCnt = 150
        sCnt = 0

        wl21Ver = ""

        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        TextBox1.Text &= "バージョン取得" & vbCrLf
        Dim strdata As String
        strdata = "V"
        TextBox1.Text &= "->" & vbCrLf & strdata & vbCrLf & "<-" & vbCrLf
        SerialPort1.WriteLine(strdata)
        ' trFlg is already "VR0" when Timer1_Tick calls this; the caller then raises trStep to 1
        ' so that the next tick reads the version line.
        trFlg = "VR0"

    End Sub
    ''' <summary>
    ''' Sends "RO" followed by the code in msFlg. An unknown msFlg sends an empty line. trStep is
    ''' set to 1 before the write, so Jusin takes the length byte even when the unit answers at once.
    ''' </summary>
    Private Sub MessReadStart()
        Dim strdata As String = ""
        Array.Clear(rBuf, 0, UBound(rBuf, 1))
        ' SorB 1 with rCnt 1 makes the handler read just the reply's first byte into rBuf(0);
        ' Jusin then reads it as the body length and turns SorB to -1, so the body stays buffered
        ' for Timer1_Tick.
        SorB = 1
        rCnt = 1
        trStep = 0
        ' The buffers are discarded before the command, so rBuf(0) can only come from the reply to
        ' this command.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()

        ' Each item has its own command, "RO" plus msFlg, and a monitor line saying whether this
        ' is the first or the second read.
        If msFlg = "BA" Then

            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "所在地情報読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "所在地情報読み込み:2回目" & vbCrLf
            End If
            strdata = "ROBA"

        ElseIf msFlg = "H1" Then

            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "警報発生ヘッダー読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "警報発生ヘッダー読み込み:2回目" & vbCrLf
            End If
            strdata = "ROH1"

        ElseIf msFlg = "H2" Then

            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "警報解除ヘッダー読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "警報解除ヘッダー読み込み:2回目" & vbCrLf
            End If
            strdata = "ROH2"

        ElseIf msFlg = "I1" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力1読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力1読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI1"
        ElseIf msFlg = "I2" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力2読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力2読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI2"
        ElseIf msFlg = "I3" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力3読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力3読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI3"
        ElseIf msFlg = "I4" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力4読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力4読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI4"
        ElseIf msFlg = "I5" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力5読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力5読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI5"
        ElseIf msFlg = "I6" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力6読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力6読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI6"
        ElseIf msFlg = "I7" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力7読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力7読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI7"
        ElseIf msFlg = "I8" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "入力8読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "入力8読み込み:2回目" & vbCrLf
            End If
            strdata = "ROI8"
        ElseIf msFlg = "TD" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "停電・復電読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "停電・復電読み込み:2回目" & vbCrLf
            End If
            strdata = "ROTD"
        ElseIf msFlg = "TK" Then
            If tr1stOr2nd = 1 Then
                TextBox1.Text &= "定期通報読み込み:1回目" & vbCrLf
            ElseIf tr1stOr2nd = 2 Then
                TextBox1.Text &= "定期通報読み込み:2回目" & vbCrLf
            End If
            strdata = "ROTK"
        End If

        ' Every command appears in the monitor as "->", the command and "<-", so the log shows
        ' each command above its reply.
        TextBox1.Text &= "->" & vbCrLf & strdata & vbCrLf & "<-" & vbCrLf
        trStep = 1
        SerialPort1.WriteLine(strdata)
        ' trFlg is already "RMS" when Timer1_Tick calls this, so a reply that comes before this
        ' line is still handled by the "RMS" branch of Jusin.
        trFlg = "RMS"
    End Sub

    ''' <summary>
    ''' Reads the EEPROM image with "RI". The framing matches MessReadStart: a length byte taken by
    ''' the handler, then that many bytes read by Timer1_Tick, so one image holds at most 255 bytes.
    ''' </summary>
    Private Sub EepReadStart()
        Array.Clear(rBuf, 0, UBound(rBuf, 1))
        SorB = 1
        rCnt = 1
        trStep = 0
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()

        If tr1stOr2nd = 1 Then
            TextBox1.Text &= "内蔵EEPROM読み込み:1回目" & vbCrLf
        ElseIf tr1stOr2nd = 2 Then
            TextBox1.Text &= "内蔵EEPROM読み込み:2回目" & vbCrLf
        End If

        Dim strdata As String
        strdata = "RI"
        TextBox1.Text &= "->" & vbCrLf & strdata & vbCrLf & "<-" & vbCrLf
        ' trStep becomes 1 before the command goes out, so Jusin takes the length byte even if the
        ' unit answers at once.
        trStep = 1
        SerialPort1.WriteLine(strdata)
        ' trFlg is already "REP" when Timer1_Tick calls this, on both the first and the second
        ' read.
        trFlg = "REP"

    End Sub

    ' 書き込む項目 (msFlg) の順と、各項目の書き込み後の進捗
    Private ReadOnly WRITE_ITEMS() As String = {"BA", "H1", "H2", "I1", "I2", "I3", "I4", "I5", "I6", "I7", "I8", "TD", "TK"}
    ''' <summary>
    ''' WRITE_PROGRESS(i) is the bar value once WRITE_ITEMS(i) has been written; these are the
    ''' values the read path sets after each verified item. For example index 10, "I8", gives 60.
    ''' Timer1_Tick uses one index for both arrays, so they must stay the same length and order.
    ''' </summary>
    Private ReadOnly WRITE_PROGRESS() As Integer = {10, 15, 20, 25, 30, 35, 40, 45, 50, 55, 60, 70, 90}

    ''' <summary>
    ''' Sends "WO" followed by the code in msFlg, the mirror of MessReadStart. The item's text goes
    ''' into wBuf as kuten digits framed as the read reply: wBuf(0) is the number of digit bytes, and
    ''' wCnt the last index. Jusin's "WMS" branch sends wBuf on the unit's first "OK".
    ''' </summary>
    Private Sub MessWriteStart()
        Dim strName As String
        Dim strText As String
        Dim strKuten As String = ""

        ' msFlg picks which configuration text is sent. The indexes match the read path:
        ' strSettenInputMsg 1 to 8 for I1 to I8, 9 for TD and 10 for TK.
        Select Case msFlg
            Case "BA"
                strName = "所在地情報"
                strText = udtWL21A20NowCfg.strSyozaiti
            Case "H1"
                strName = "警報発生ヘッダー"
                strText = udtWL21A20NowCfg.strKeihouOnHd
            Case "H2"
                strName = "警報解除ヘッダー"
                strText = udtWL21A20NowCfg.strKeihouOffHd
            Case "TD"
                strName = "停電・復電"
                strText = udtWL21A20NowCfg.strSettenInputMsg(9)
            Case "TK"
                strName = "定期通報"
                strText = udtWL21A20NowCfg.strSettenInputMsg(10)
            Case Else   ' I1 - I8
                ' Mid(msFlg, 2) is the input number, e.g. "I5" gives "5", the monitor name "入力5"
                ' and the index 5. A code that is not one of the listed ones and has no number
                ' after its first letter makes CInt throw.
                strName = "入力" & Mid(msFlg, 2)
                strText = udtWL21A20NowCfg.strSettenInputMsg(CInt(Mid(msFlg, 2)))
        End Select

        ' ChgMojiToKuten gives the kuten form of the text in strKuten, which is framed below
        ' exactly as the read reply is parsed.
        ChgMojiToKuten(strText, strKuten)
        Dim bytKuten() As Byte = Encoding.ASCII.GetBytes(strKuten)
        ' Example: an 8-character strKuten gives wBuf(0) = 8, the characters in wBuf(1) to wBuf(8)
        ' and wCnt = 8, so Jusin sends 9 bytes. A strKuten longer than 255 characters makes CByte
        ' throw OverflowException, which this method does not catch.
        wBuf(0) = CByte(bytKuten.Length)
        bytKuten.CopyTo(wBuf, 1)
        wCnt = CByte(bytKuten.Length)

        ' SorB 0 makes the handler read the unit's "OK" lines. trFlg is set before the command so
        ' that Jusin sees the first reply.
        SorB = 0
        ' trStep 0 means no "OK" has come yet; Jusin raises it to 1 on the first "OK" and to 2 on
        ' the second.
        trStep = 0
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        TextBox1.Text &= strName & "書き込み" & vbCrLf
        TextBox1.Text &= "->" & vbCrLf & "WO" & msFlg & vbCrLf & "<-" & vbCrLf
        trFlg = "WMS"
        SerialPort1.WriteLine("WO" & msFlg)
    End Sub

    ''' <summary>
    ''' Sends "WI" and the EEPROM image that IntSettoEEP builds, tmpEEPWD(0 to G_EEP_MAX_NUM) with the
    ''' count in [0], the mirror of EepReadStart. Jusin's "WEP" branch takes the unit's two "OK"s.
    ''' </summary>
    Private Sub EepWriteStart()
        ' The image is built before anything is sent, so the bytes written below are this
        ' transfer's image.
        IntSettoEEP()
        SorB = 0
        trStep = 0
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        TextBox1.Text &= "内蔵EEPROM書き込み" & vbCrLf
        TextBox1.Text &= "->" & vbCrLf & "WI" & vbCrLf & "<-" & vbCrLf
        trFlg = "WEP"
        ' Unlike MessWriteStart, the image follows the command at once without waiting for an
        ' "OK", so Jusin's "WEP" branch only counts the two "OK"s and sends nothing.
        SerialPort1.WriteLine("WI")
        ' G_EEP_MAX_NUM + 1 bytes are written, index 0 to G_EEP_MAX_NUM of tmpEEPWD, whose first
        ' byte is the count.
        SerialPort1.Write(tmpEEPWD, 0, G_EEP_MAX_NUM + 1)
    End Sub

    ''' <summary>
    ''' Port-thread half of the state machine, run after each DataReceived event. It answers the
    ''' power-on announcement and counts "OK"s, and takes the length byte of read replies. It moves
    ''' trStep on for Timer1_Tick, and it touches TextBox1 only through Invoke.
    ''' </summary>
    Private Sub Jusin()

        Dim d As AddDataDelegate
        d = AddressOf AddData
        Select Case trFlg
            Case "PUP"
                ' Any other line, including an exception message put in by the handler, is ignored
                ' and the wait for power-on goes on.
                If strDataReceived = "21A20" Then
                    trFlg = ""
                    ' SorB -1 is set before "OK" goes out, so the handler no longer reads lines
                    ' and the version reply stays in the buffer for Timer1_Tick.
                    SorB = -1
                    TextBox1.Invoke(d, strDataReceived)

                    Dim strd As String = "OK"
                    ' The handshake reply is written from the port's thread, inside the
                    ' DataReceived handler.
                    SerialPort1.WriteLine(strd)
                    TextBox1.Invoke(d, vbCrLf & "->" & vbCrLf & strd & vbCrLf & "<-" & vbCrLf)
                    trStep = 0
                    ' With trStep 0 under "VR0", the next Timer1 tick sends the version query.
                    trFlg = "VR0"
                End If
            ' Nothing is done here: with SorB -1 the version reply waits in the buffer until
            ' Timer1_Tick reads it.
            Case "VR0"
            Case "WMS"
                ' The first "OK" accepts the "WO" command and the second accepts the data. A reply
                ' other than "OK" leaves trStep as it is, and Timer1_Tick keeps waiting.
                If strDataReceived = "OK" Then
                    If trStep = 0 Then
                        TextBox1.Invoke(d, strDataReceived & vbCrLf)

                        TextBox1.Invoke(d, "データ送信～OK待ち" & vbCrLf & "<-")
                        ' wCnt + 1 bytes go out: the length byte wBuf(0) and then wCnt characters.
                        SerialPort1.Write(wBuf, 0, wCnt + 1)
                        trStep = trStep + 1
                    ElseIf trStep = 1 Then
                        ' trStep 2 tells Timer1_Tick that the unit has taken the item.
                        trStep = trStep + 1
                        TextBox1.Invoke(d, vbCrLf & strDataReceived & vbCrLf)
                    End If
                End If
            Case "RMS"
                ' Only trStep 1 is handled, the value MessReadStart sets just before the command;
                ' once trStep is 2, later events for the same reply change nothing.
                If trStep = 1 Then

                    ' SorB -1 stops the handler from reading, so the body stays in the port's
                    ' buffer for Timer1_Tick.
                    SorB = -1
                    ' The first byte is the body length, 0 to 255. For example 0x20 makes
                    ' Timer1_Tick wait until 32 bytes are buffered.
                    rCnt = rBuf(0)
                    trStep = trStep + 1
                    TextBox1.Invoke(d, "データ数：" & rCnt & vbCrLf)
                End If
            Case "REP"
                If trStep = 1 Then

                    SorB = -1
                    ' The same length-byte step as "RMS", here for the EEPROM image; the length
                    ' becomes the number of bytes the two reads must both return.
                    rCnt = rBuf(0)
                    trStep = trStep + 1
                    TextBox1.Invoke(d, "データ数：" & rCnt & vbCrLf)
                End If
            Case "WEP"

                ' The first "OK" only logs, because EepWriteStart has already sent the image; the
                ' second raises trStep to 2, which Timer1_Tick takes as the end of the write.
                If strDataReceived = "OK" Then
                    If trStep = 0 Then
                        TextBox1.Invoke(d, strDataReceived & vbCrLf)

                        TextBox1.Invoke(d, "データ送信～OK待ち" & vbCrLf & "<-")
                        trStep = trStep + 1
                    ElseIf trStep = 1 Then
                        trStep = trStep + 1
                        TextBox1.Invoke(d, vbCrLf & strDataReceived & vbCrLf)
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' UI-thread half of the state machine, polled every 100 to 300 ms. Per trFlg, trStep 0 sends a
    ''' command, trStep 1 waits for Jusin to take the length byte, and trStep 2 reads the body.
    ''' Items are read in the order BA, H1, H2, I1 to I8, TD, TK, then the EEPROM. Each is read
    ''' twice, and a mismatch on the second read switches to "ERR". A write sends the same items once
    ''' each in the same order ("WMS"), then the EEPROM ("WEP").
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Select Case trFlg
            Case "PUP"
            Case "VR0"
                If trStep = 0 Then
                    ' The timer is stopped while a step works and restarted after it. This also
                    ' matters where a MsgBox follows, since the box's modal loop would let further
                    ' ticks run.
                    Timer1.Stop()
                    lblStepMsg.Text = VB.IIf(M_IsReadMode, "読み込み中です。", "書き込み中です。")
                    ViewBottomMsg(VB.IIf(M_IsReadMode, "読み込みスタート", "書き込みスタート"), ColorTranslator.ToOle(Color.Blue))
                    VersionReadStart()
                    ' 200 ms gives the unit time to answer "V" before the next tick.
                    Timer1.Interval = 200
                    Timer1.Start()
                    trStep = trStep + 1
                ElseIf trStep = 1 Then
                    Timer1.Stop()
                    trFlg = ""
                    ' ReadLine blocks the UI thread until the unit's CR-ended version line
                    ' arrives.
                    strDataReceived = SerialPort1.ReadLine
                    TextBox1.Text &= strDataReceived & vbCrLf
                    wl21Ver = strDataReceived
                    ' SetTipVersion is given the raw version line.
                    SetTipVersion(wl21Ver)

                    trStep = 0
                    tr1stOr2nd = 1
                    ' Both modes pass through here: a read goes on with "ROBA" on the next tick,
                    ' and a write replaces the phase with "WMS" in MessWriteStart.
                    trFlg = "RMS"
                    msFlg = "BA"
                    ' 5 is the first progress step after the handshake and version.
                    prgCommStep.Value = 5
                    ' A write goes on to the same items in the same order, written instead of read.
                    If Not M_IsReadMode Then MessWriteStart()
                    Timer1.Interval = 100
                    Timer1.Start()
                End If
            Case "WMS"
                ' Jusin raises trStep to 2 once the unit has taken the item; the next one starts
                ' here, and after TK the EEPROM.
                If trStep = 2 Then
                    Timer1.Stop()
                    ' The position of msFlg in WRITE_ITEMS gives both the progress and the next
                    ' item. For example "I8" is index 10: the bar goes to 60 and "TD" is sent
                    ' next. For "TK", index 12 equals UBound, so the EEPROM image follows.
                    Dim intItem As Integer = Array.IndexOf(WRITE_ITEMS, msFlg)
                    prgCommStep.Value = WRITE_PROGRESS(intItem)
                    If intItem < UBound(WRITE_ITEMS) Then
                        msFlg = WRITE_ITEMS(intItem + 1)
                        MessWriteStart()
                    Else
                        EepWriteStart()
                    End If
                    ' The interval stays at the 100 ms set after the version read.
                    Timer1.Start()
                End If
            Case "WEP"
                If trStep = 2 Then
                    Timer1.Stop()
                    trFlg = ""
                    ' Success is reached only after the second "OK" for the EEPROM image, so every
                    ' item has had both its replies.
                    prgCommStep.Value = 100
                    ViewBottomMsg("書き込み終了", ColorTranslator.ToOle(Color.Blue))
                    ' The log is written while TextBox1 still holds the whole session, before
                    ' Step3 changes the screen.
                    TransLogWrite()
                    Step3()
                End If
            Case "RMS"
                If trStep = 0 Then
                    Timer1.Stop()

                    ' MessReadStart sends the command for msFlg and sets trStep 1; the 300 ms
                    ' interval spaces the polls while the reply comes in.
                    MessReadStart()
                    Timer1.Interval = 300
                    Timer1.Start()
                ElseIf trStep = 2 Then
                    ' The body is read once all rCnt bytes have come; until then each tick waits.
                    If SerialPort1.BytesToRead < rCnt Then Exit Sub
                    Timer1.Stop()
                    trFlg = ""

                    ' BytesToRead was at least rCnt just above, so the whole body is in the buffer
                    ' when it is read.
                    SerialPort1.Read(rBuf, 0, rCnt)

                    Dim i As Integer
                    For i = 0 To rCnt - 1
                        ' Each byte is logged in hex followed by a comma, e.g. 0x31 becomes "31,".
                        TextBox1.Text &= rBuf(i).ToString("X") & ","
                    Next

                    ' With rCnt 0, msgData(-1) is an empty array, so strText is empty and the item
                    ' is read as empty text.
                    Dim msgData(rCnt - 1) As Byte, msgCutData() As Byte
                    For i = 0 To rCnt - 1
                        msgData(i) = rBuf(i)
                    Next

                    Dim validSumF As Boolean
                    ReDim msgCutData(UBound(msgData, 1))
                    validSumF = True
                    For i = 0 To UBound(msgData, 1)
                        msgCutData(i) = msgData(i)
                    Next
                    ' ASCII decoding maps each byte to one character, and bytes above 0x7F become
                    ' "?".
                    Dim strText As String = System.Text.Encoding.ASCII.GetString(msgCutData) '機種特有データ本体が得られる

                    '文字列データに変換する
                    Dim retTempStr As String = ""
                    ' ChgKutenToMoji turns the kuten text into the readable string, which becomes
                    ' the item's value.
                    ChgKutenToMoji(strText, retTempStr)

                    TextBox1.Text &= vbCrLf & retTempStr & vbCrLf


                    ' Each item follows the same pattern. The first read keeps the value in its
                    ' _old variable and returns to trStep 0, so the next tick sends the same
                    ' command again; the second keeps it in the tmp variable and compares.
                    ' Example: "ROBA" returns "A" then "A", which gives ベリファイOK and moves on to
                    ' "H1".
                    If msFlg = "BA" Then '所在地

                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSyozaiti_old = retTempStr
                            Else
                                tmpSyozaiti_old = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSyozaiti = retTempStr
                            Else
                                tmpSyozaiti = ""
                            End If

                            ' A mismatch shows the error and switches to "ERR"; the next tick logs
                            ' and presses Cancel. The caption is still "ｷｬﾝｾﾙ", so FormClosing
                            ' copies none of the values read so far.
                            If tmpSyozaiti <> tmpSyozaiti_old Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            ' The next item starts with a first read, and the progress bar shows
                            ' that "BA" is finished.
                            trFlg = "RMS"
                            msFlg = "H1"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 10
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "H1" Then '警報発生ヘッダー
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpKeihouOnHd_old = retTempStr
                            Else
                                tmpKeihouOnHd_old = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpKeihouOnHd = retTempStr
                            Else
                                tmpKeihouOnHd = ""
                            End If

                            If tmpKeihouOnHd <> tmpKeihouOnHd_old Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            ' The next item is "H2", and the progress bar reaches 15.
                            trFlg = "RMS"
                            msFlg = "H2"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 15
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "H2" Then '警報解除ヘッダー
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpKeihouOffHd_old = retTempStr
                            Else
                                tmpKeihouOffHd_old = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpKeihouOffHd = retTempStr
                            Else
                                tmpKeihouOffHd = ""
                            End If

                            If tmpKeihouOffHd <> tmpKeihouOffHd_old Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I1"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 20
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I1" Then
                        ' I1 to I8 keep their values in tmpSettenInputMsg and
                        ' tmpSettenInputMsg_old at the index equal to the input number, the same
                        ' index MessWriteStart uses when writing.
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(1) = retTempStr
                            Else
                                tmpSettenInputMsg_old(1) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(1) = retTempStr
                            Else
                                tmpSettenInputMsg(1) = ""
                            End If

                            If tmpSettenInputMsg(1) <> tmpSettenInputMsg_old(1) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I2"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 25
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I2" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(2) = retTempStr
                            Else
                                tmpSettenInputMsg_old(2) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(2) = retTempStr
                            Else
                                tmpSettenInputMsg(2) = ""
                            End If

                            If tmpSettenInputMsg(2) <> tmpSettenInputMsg_old(2) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I3"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 30
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I3" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(3) = retTempStr
                            Else
                                tmpSettenInputMsg_old(3) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(3) = retTempStr
                            Else
                                tmpSettenInputMsg(3) = ""
                            End If

                            If tmpSettenInputMsg(3) <> tmpSettenInputMsg_old(3) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I4"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 35
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I4" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(4) = retTempStr
                            Else
                                tmpSettenInputMsg_old(4) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(4) = retTempStr
                            Else
                                tmpSettenInputMsg(4) = ""
                            End If

                            If tmpSettenInputMsg(4) <> tmpSettenInputMsg_old(4) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I5"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 40
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I5" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(5) = retTempStr
                            Else
                                tmpSettenInputMsg_old(5) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(5) = retTempStr
                            Else
                                tmpSettenInputMsg(5) = ""
                            End If

                            If tmpSettenInputMsg(5) <> tmpSettenInputMsg_old(5) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I6"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 45
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I6" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(6) = retTempStr
                            Else
                                tmpSettenInputMsg_old(6) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(6) = retTempStr
                            Else
                                tmpSettenInputMsg(6) = ""
                            End If

                            If tmpSettenInputMsg(6) <> tmpSettenInputMsg_old(6) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I7"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 50
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I7" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(7) = retTempStr
                            Else
                                tmpSettenInputMsg_old(7) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(7) = retTempStr
                            Else
                                tmpSettenInputMsg(7) = ""
                            End If

                            If tmpSettenInputMsg(7) <> tmpSettenInputMsg_old(7) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "I8"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 55
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "I8" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(8) = retTempStr
                            Else
                                tmpSettenInputMsg_old(8) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(8) = retTempStr
                            Else
                                tmpSettenInputMsg(8) = ""
                            End If

                            If tmpSettenInputMsg(8) <> tmpSettenInputMsg_old(8) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "TD"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 60
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "TD" Then
                        ' TD uses index 9 and TK index 10 of the same arrays, matching
                        ' MessWriteStart.
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(9) = retTempStr
                            Else
                                tmpSettenInputMsg_old(9) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(9) = retTempStr
                            Else
                                tmpSettenInputMsg(9) = ""
                            End If

                            If tmpSettenInputMsg(9) <> tmpSettenInputMsg_old(9) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            trFlg = "RMS"
                            msFlg = "TK"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 70
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    ElseIf msFlg = "TK" Then
                        If tr1stOr2nd = 1 Then
                            If validSumF Then
                                tmpSettenInputMsg_old(10) = retTempStr
                            Else
                                tmpSettenInputMsg_old(10) = ""
                            End If
                            trFlg = "RMS"
                            tr1stOr2nd = 2

                            trStep = 0
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        ElseIf tr1stOr2nd = 2 Then

                            If validSumF Then
                                tmpSettenInputMsg(10) = retTempStr
                            Else
                                tmpSettenInputMsg(10) = ""
                            End If

                            If tmpSettenInputMsg(10) <> tmpSettenInputMsg_old(10) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            Else
                                TextBox1.Text &= "ベリファイOK" & vbCrLf
                            End If
                            ' After "TK" the text items are done, and the EEPROM image is read
                            ' next, twice, under "REP".
                            trFlg = "REP"
                            tr1stOr2nd = 1
                            trStep = 0
                            prgCommStep.Value = 90
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If
                    End If
                End If

            Case "REP"
                If trStep = 0 Then
                    Timer1.Stop()
                    EepReadStart()
                    Timer1.Interval = 300
                    Timer1.Start()
                ElseIf trStep = 2 Then
                    ' As with the items, the image is read only once all rCnt bytes are buffered.
                    If SerialPort1.BytesToRead < rCnt Then Exit Sub
                    Timer1.Stop()
                    trFlg = ""

                    If tr1stOr2nd = 1 Then
                        ' The first read is only kept, in rBuf_old with its length in rCnt_old,
                        ' and then the phase returns to trStep 0 to send "RI" again.
                        SerialPort1.Read(rBuf, 0, rCnt)
                        Dim i As Integer
                        For i = 0 To rCnt - 1
                            TextBox1.Text &= rBuf(i).ToString("X") & ","
                            rBuf_old(i) = rBuf(i)
                        Next
                        rCnt_old = rCnt
                        TextBox1.Text &= vbCrLf
                        trFlg = "REP"
                        tr1stOr2nd = 2
                        trStep = 0
                        Timer1.Interval = 300
                        Timer1.Start()
                        Exit Sub
                    ElseIf tr1stOr2nd = 2 Then
                        SerialPort1.Read(rBuf, 0, rCnt)

                        Dim i As Integer
                        For i = 0 To rCnt - 1
                            TextBox1.Text &= rBuf(i).ToString("X") & ","
                        Next
                        TextBox1.Text &= vbCrLf
                        '長さのベリファイ
                        If rCnt <> rCnt_old Then
                            TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                            VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                            trFlg = "ERR"
                            Timer1.Interval = 100
                            Timer1.Start()
                            Exit Sub
                        End If

                        '内容のベリファイ
                        For i = 0 To rCnt - 1
                            ' The first byte that differs ends the check and starts the error
                            ' path.
                            If rBuf(i) <> rBuf_old(i) Then
                                TextBox1.Text &= vbCrLf & "ベリファイエラー" & vbCrLf
                                VB.MsgBox("読み込みできませんでした。" & vbCrLf & "本体に設定がしていない、または本体との通信が正しく完了しなかったことが原因です。" & vbCrLf & "[OK]ボタンをクリックしてください。")
                                trFlg = "ERR"
                                Timer1.Interval = 100
                                Timer1.Start()
                                Exit Sub
                            End If
                        Next
                        TextBox1.Text &= "ベリファイOK" & vbCrLf

                        ' The verified image goes into tmpEEPRD with its length in tmpEEPRNo;
                        ' FormClosing uses these when the form closes with "閉じる".
                        tmpEEPRNo = rCnt
                        For i = 0 To rCnt - 1
                            tmpEEPRD(i) = rBuf(i)
                        Next

                        prgCommStep.Value = 100
                        ViewBottomMsg("読み込み終了", ColorTranslator.ToOle(Color.Blue))
                        ' The log is written before Step3. Step3 closes the port and sets the
                        ' Cancel button to "閉じる", which FormClosing treats as a completed transfer.
                        TransLogWrite()
                        Step3()
                        Exit Sub
                    End If
                End If
            ' Reached after any verify mismatch. The monitor is logged, then the Cancel click
            ' closes the form, and FormClosing closes the port.
            Case "ERR"
                Timer1.Stop()
                TransLogWrite()
                Me.cmdCancel.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Watches the system's port list once a tick until the port is opened. The timer is stopped
    ''' for the work and restarted at the end, so a slow tick does not overlap the next.
    ''' </summary>
    Private Sub TmrStep1_Tick(sender As System.Object, e As System.EventArgs) Handles tmrStep1.Tick
        Dim msg As String = ""
        tmrStep1.Stop()
        ' The label shows the port confirmed with CmdCom_Click, not the entry currently
        ' highlighted in the list.
        If useComNo = -1 Then '-1が非選択（Connection)
            lblComP.ForeColor = Color.Black
            lblComP.Text = "通信ポートが選択されていません。"
        Else
            lblComP.ForeColor = Color.Blue
            lblComP.Text = "通信ポートは " & useComName & " が選択されています。"
        End If

        Dim PortList() As String
        PortList = System.IO.Ports.SerialPort.GetPortNames '最新のCOMポートの状況を取得
        Dim i, k As Integer

        ' Changes are detected only when the number of ports differs. Example: old {"COM1","COM3"}
        ' and new {"COM1","COM3","COM5"}; COM1 and COM3 are found, and COM5 reaches the last k
        ' without a match, so msg becomes "COM5".
        If UBound(PortListG, 1) < UBound(PortList, 1) Then
            ViewBottomMsg("新しい通信ポートが検出されました。", ColorTranslator.ToOle(Color.Blue))

            ' With no old ports the inner loop never runs, so the first port in the new list is
            ' reported.
            If UBound(PortListG, 1) = -1 Then
                msg = PortList(0)
            End If

            For i = 0 To UBound(PortList, 1) '全差分を検出するためcountを使う

                For k = 0 To UBound(PortListG, 1)
                    If PortList(i) = PortListG(k) Then
                        Exit For

                    ElseIf k = UBound(PortListG, 1) Then
                        msg = PortList(i)
                        Exit For
                    End If
                Next
                ' Only the first new port found is reported.
                If msg <> "" Then

                    Exit For
                End If
            Next

            If msg <> "" Then

                ' The snapshot and the combo are replaced only when a changed name was found.
                PortListG = PortList
                cmbPortName.Items.Clear()
                cmbPortName.Items.Add("通信ポートを選択して下さい")
                Dim strPortName As String
                For Each strPortName In PortListG
                    cmbPortName.Items.Add(strPortName)
                Next

                ' The list restarts at the prompt, then the saved port is selected again if it is
                ' still present.
                cmbPortName.SelectedIndex = 0

                Dim o As Object

                For Each o In cmbPortName.Items

                    If o = useComNameF Then
                        cmbPortName.SelectedItem = useComNameF

                    End If

                Next

                ViewBottomMsg(msg & "が使用可能になりました。", ColorTranslator.ToOle(Color.Blue))

            End If

        ElseIf UBound(PortListG, 1) > UBound(PortList, 1) Then
            ' Here fewer ports exist than before; the search below is the mirror image and finds
            ' the first old name that is gone.
            ViewBottomMsg("通信ポートが変更されました。", ColorTranslator.ToOle(Color.Blue))

            ' When every port has vanished the inner loop never runs, so the first old port is
            ' reported.
            If UBound(PortList, 1) = -1 Then
                msg = PortListG(0)
            End If

            For i = 0 To UBound(PortListG, 1)

                For k = 0 To UBound(PortList, 1)
                    If PortListG(i) = PortList(k) Then
                        Exit For

                    ElseIf k = UBound(PortList, 1) Then
                        msg = PortListG(i)
                        Exit For
                    End If
                Next
                If msg <> "" Then

                    Exit For
                End If

            Next

            If msg <> "" Then

                PortListG = PortList
                cmbPortName.Items.Clear()
                cmbPortName.Items.Add("通信ポートを選択して下さい")
                Dim strPortName As String
                For Each strPortName In PortListG
                    cmbPortName.Items.Add(strPortName)
                Next

                cmbPortName.SelectedIndex = 0

                Dim o As Object

                For Each o In cmbPortName.Items

                    If o = useComNameF Then
                        cmbPortName.SelectedItem = useComNameF


                    End If

                Next

                ViewBottomMsg(msg & "が使用できなくなりました。", ColorTranslator.ToOle(Color.Blue))
            End If
        End If
        ' Restarting here keeps the watch going until CmdNext_Click stops it.
        tmrStep1.Start()
    End Sub

    ''' <summary>
    ''' Confirms the highlighted port; index 0, the prompt, changes nothing. The number comes from
    ''' the text after the first three characters, e.g. "COM12" gives 12.
    ''' </summary>
    Private Sub CmdCom_Click(sender As System.Object, e As System.EventArgs) Handles cmdCom.Click
        If cmbPortName.SelectedIndex <> 0 Then
            useComNameF = cmbPortName.SelectedItem
            useComName = useComNameF
            Dim workString As String
            workString = useComNameF.Substring(3)
            useComNo = CInt(workString)

            'ファイル書き込み　開始*************************************************************************

            Dim sjisEnc As System.Text.Encoding = _
                    System.Text.Encoding.GetEncoding("Shift_Jis")
            ' The file is overwritten (append False) and written with no line break, so the next
            ' Load reads back exactly the port name.
            Dim sw As New System.IO.StreamWriter(My.Application.Info.DirectoryPath.ToString & "\COM.txt", False, sjisEnc)


            sw.Write(useComNameF)

            sw.Close()
        End If

    End Sub

#End Region

End Class

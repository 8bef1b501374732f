''' <summary>
''' A diagnostic window that logs communication status and draws a 16-bar chart. Each status line is
''' shown in a text box and also appended to a log file in the application folder. Clearing empties
''' the box and deletes that file. SetVoiceLength decodes bar heights from a byte buffer into an
''' array, then forces a repaint, and Picture1_Paint draws the bars from that array. Closing only
''' hides the form, so its text and bar values remain for the next time it is shown.
''' </summary>
Friend Class FrmDontShow
	Inherits System.Windows.Forms.Form

    Private Const MODULE_NAME As String = "FrmDontShow."
    Private Const TRANS_LOG_FILE As String = "転送LOG.TXT"

    ''' <summary>
    ''' Holds one height per bar. It is written only by SetVoiceLength and read by Picture1_Paint;
    ''' ReadOnly fixes the array reference but not its elements.
    ''' </summary>
    Private ReadOnly gintVoiceLength(15) As Integer

	Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Visible = False
	End Sub

	Private Sub CmdDelComuniMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelComuniMemo.Click
        ClearComuniStatus()
	End Sub

	Public Sub AddLogMessage(ByRef S As String)
		On Error GoTo ErrorHandler
		Dim hFile As Short

		hFile = FreeFile
		' Append mode creates the file if it is missing, and LockWrite keeps other writers out
		' while the line is written. Any failure goes to ErrMsg rather than the caller.
		FileOpen(hFile, My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE, OpenMode.Append, OpenAccess.Default, OpenShare.LockWrite)
        PrintLine(hFile, S)
        FileClose(hFile)

        Exit Sub
ErrorHandler: 
		ErrMsg(Err.Number, Err.Description, MODULE_NAME, Erl)

	End Sub

	Public Sub SetVoiceLength(ByRef Buff() As Byte)

        ' Entry i joins a high byte at Buff(224+i) with a low byte at Buff(240+i), then subtracts
        ' an offset. The offset grows by 320 within each group of four and restarts at 0, 2048,
        ' 4096 and 6144. For example, Buff(225)=1 and Buff(241)=200 give 256+200-320 = 136. Buff
        ' needs at least 256 bytes.
        gintVoiceLength(0) = CInt(Buff(224)) * 256 + Buff(240) - 0
        gintVoiceLength(1) = CInt(Buff(225)) * 256 + Buff(241) - 320
        gintVoiceLength(2) = CInt(Buff(226)) * 256 + Buff(242) - 640
        gintVoiceLength(3) = CInt(Buff(227)) * 256 + Buff(243) - 960
        gintVoiceLength(4) = CInt(Buff(228)) * 256 + Buff(244) - 2048
        gintVoiceLength(5) = CInt(Buff(229)) * 256 + Buff(245) - 2368
        gintVoiceLength(6) = CInt(Buff(230)) * 256 + Buff(246) - 2688
        gintVoiceLength(7) = CInt(Buff(231)) * 256 + Buff(247) - 3008
        gintVoiceLength(8) = CInt(Buff(232)) * 256 + Buff(248) - 4096
        gintVoiceLength(9) = CInt(Buff(233)) * 256 + Buff(249) - 4416
        gintVoiceLength(10) = CInt(Buff(234)) * 256 + Buff(250) - 4736
        gintVoiceLength(11) = CInt(Buff(235)) * 256 + Buff(251) - 5056
        gintVoiceLength(12) = CInt(Buff(236)) * 256 + Buff(252) - 6144
        gintVoiceLength(13) = CInt(Buff(237)) * 256 + Buff(253) - 6464
        gintVoiceLength(14) = CInt(Buff(238)) * 256 + Buff(254) - 6784
        gintVoiceLength(15) = CInt(Buff(239)) * 256 + Buff(255) - 7104
        ' Refresh repaints at once, so the bars show the new values.
        Picture1.Refresh()

    End Sub

	Public Sub G_viewComuniStatus(ByRef strTitle As String, ByRef strComment As String)
		Dim strBuff As String

		strBuff = strTitle
		' An empty comment logs the title alone; otherwise the two parts are joined with a
		' full-width colon.
		If strComment = "" Then
		Else
            strBuff = strBuff & "：" & strComment

        End If

        txtComuniStatus.Text = txtComuniStatus.Text & strBuff & vbCrLf
        AddLogMessage(strBuff)

	End Sub

	Public Sub G_viewComuniStatusBytes(ByRef strTitle As String, ByRef bytData() As Byte)
		Dim strBuff As String
		Dim intRoop As Short

        strBuff = strTitle & "："

        For intRoop = 0 To CShort(UBound(bytData) - 1)
            ' Each byte becomes two hex digits: 10 gives "0A", and 255 gives "0FF" trimmed to
            ' "FF".
            strBuff = strBuff & Strings.Right("0" & Hex(bytData(intRoop)), 2)

        Next intRoop

        txtComuniStatus.Text = txtComuniStatus.Text & strBuff & vbCrLf
        AddLogMessage(strBuff)

	End Sub

	Public Sub ClearComuniStatus()
		Dim strBuff As String

		txtComuniStatus.Text = ""

		' Deleting the file means the next AddLogMessage starts a new log.
		strBuff = My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE
		If FileExists(strBuff) Then
			' FileExists hands strBuff ByRef to FindFirstFile, which may give it back cut short: set the whole path again.
            strBuff = My.Application.Info.DirectoryPath & "\" & TRANS_LOG_FILE
			Kill(strBuff)
		End If

	End Sub

	Public Sub G_showLogMsg()
		Dim intRoop As Integer

		txtLog.Text = ""

        ' Messages are numbered from 1; a count of 0 leaves the box empty.
        For intRoop = 1 To G_intLogMsgCnt
            txtLog.Text = txtLog.Text & G_strLogMsg(intRoop) & vbCrLf
        Next intRoop

	End Sub

	Private Sub Picture1_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
		Dim g As System.Drawing.Graphics = eventArgs.Graphics
		Dim hdc As System.IntPtr
		Dim i As Short

		Dim m_hBrush_White As Integer
		Dim m_hBrush_Black As Integer

		m_hBrush_White = GetStockObject(0)
		m_hBrush_Black = GetStockObject(4)

        For i = 0 To 15

            Dim rc As Rect
            Dim nResult As Integer

            rc.Left_Renamed = i * Me.Picture1.ClientRectangle.Width / 16
            ' Heights are scaled against 304. With a client height of 200, a length of 152 gives
            ' Top = 200 - 200*152/304 = 100, a half-height bar.
            rc.Top = Me.Picture1.ClientRectangle.Height - Me.Picture1.ClientRectangle.Height * gintVoiceLength(i) / 304

            rc.Right_Renamed = rc.Left_Renamed + (Me.Picture1.ClientRectangle.Width / 16)
            rc.Bottom = Me.Picture1.ClientRectangle.Height
            ' The HDC is released before the line is drawn, because the Graphics can't draw while
            ' it is held.
            hdc = g.GetHdc
            nResult = FillRect(hdc.ToInt32, rc, m_hBrush_Black)
            g.ReleaseHdc(hdc)

            ' The yellow line marks each bar's left edge as a separator.
            g.DrawLine(System.Drawing.Pens.Yellow, rc.Left_Renamed, 0, rc.Left_Renamed, rc.Bottom)


        Next i
	End Sub

End Class

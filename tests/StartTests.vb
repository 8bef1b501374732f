''' <summary>
''' Tests that start the program the way Main does and check the main form's defaults, the file
''' helpers, the message code tables read from the settings file, the debug window's key, painting
''' and log display, and how logging handles long logs. StartMainForm and Ctl are shared by the form
''' tests. Tests that write files in the application folder delete them afterwards. Results pass
''' through shared globals such as the settings copies, G_intLogMsgCnt and G_strLogMsg.
''' </summary>
Public Class StartTests

    ' The start as Main does it: the three settings copies set up, the type 7, then the main form.
    Friend Shared Function StartMainForm() As frmWL21A20
        udtWL21A20OldCfg.Initialize()
        udtWL21A20NowCfg.Initialize()
        udtWL21A20BackCfg.Initialize()
        G_strEditFileName = ""
        ReadTransCodes()
        G_intEditWlType = 7
        Dim frm As New frmWL21A20()
        frm.Show()
        Return frm
    End Function

    ' A control of the form by its name.
    Friend Shared Function Ctl(ByVal frm As Form, ByVal name As String) As Object
        ' Find with True also searches nested containers such as tab pages; indexing (0) throws if
        ' no control has that name.
        Return frm.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub MainFormShowsItsDefaults()
        Using frm As frmWL21A20 = StartMainForm()
            ' The list holds 241 entries: the text "なし" at index 0, and the Short 240 at the last
            ' index, 240.
            Assert.Equal(241, Ctl(frm, "cmbSMSTeikiJikan").Items.Count)
            Assert.Equal("なし", Ctl(frm, "cmbSMSTeikiJikan").Items(0))
            Assert.Equal(240S, Ctl(frm, "cmbSMSTeikiJikan").Items(240))
            Assert.Equal("0900000000", Ctl(frm, "txtSMSCentorNum").Text)
            Assert.Equal("05000000000", Ctl(frm, "txtMailCentorNum").Text)
            Assert.Equal(5, frm.TabControl1.TabCount)
            ' Right after start, with nothing edited, UpdateWlCfg is expected to return False.
            Assert.False(UpdateWlCfg())
        End Using
    End Sub

    <Fact>
    Public Sub StepPicturesAreFoundAndFoldersAreNot()
        Dim dir As String = My.Application.Info.DirectoryPath
        Assert.True(FileExists(IO.Path.Combine(dir, "Step1.bmp")))
        Assert.True(FileExists(dir & "\Step1.bmp"))
        Assert.False(FileExists(dir & "\Step9.bmp"))
        ' A folder path counts as not found, even though it exists.
        Assert.False(FileExists(dir))

        ' FileAge packs the DOS date in the high word and the time in the low word.
        Dim strFile As String = IO.Path.Combine(dir, "Step1.bmp")
        IO.File.SetLastWriteTime(strFile, New DateTime(2026, 12, 15, 17, 30, 4))
        ' Seconds are stored in 2-second units, so 4 s becomes 2. The year is an offset from 1980,
        ' so 2026 becomes 46.
        Assert.Equal(((2026 - 1980) << 25) Or (12 << 21) Or (15 << 16) Or (17 << 11) Or (30 << 5) Or 2, FileAge(strFile))
    End Sub

    <Fact>
    Public Sub TheMessageCodeTablesComeFromTheSettingsFile()
        Dim strCfg As String = GetCfgFileName()
        IO.File.WriteAllLines(strCfg, {"[" & GSTR_FREE_MESSAGE_SECTION & "]", "11=ア", "12=イ"})
        Try
            ReadTransCodes()
        Finally
            ' The file is deleted in Finally even if reading fails; the codes have already been
            ' read into memory.
            IO.File.Delete(strCfg)
        End Try
        Dim strDisp As String = ""
        ' The code for the character is returned, and its display text comes back through strDisp.
        Assert.Equal("12", CharConvQcast("イ", strDisp))
        Assert.Equal("イ", strDisp)
        ' Codes 11 and 12 at the end of the string turn back into ア and イ.
        Assert.Equal("アイ", ConvKuten2SJIS("*2*21112"))
        ' A character with no entry in the table gives an empty code.
        Assert.Equal("", CharConvQcast("ウ", strDisp))
    End Sub

    <Fact>
    Public Sub CtrlShiftDOpensTheDebugWindowAndItsBarsPaint()
        ' An exception in a paint handler goes to Application.ThreadException; the program has no
        ' handler for it, so there it ends the program.
        Dim paintError As Exception = Nothing
        Dim onThreadException As Threading.ThreadExceptionEventHandler = Sub(sender, e) paintError = e.Exception
        AddHandler Application.ThreadException, onThreadException
        Using frm As frmWL21A20 = StartMainForm()
            ' OnKeyDown is protected, so it is called by reflection to simulate Ctrl+Shift+D.
            Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onKeyDown.Invoke(frm, {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.D)})
            ' Single fails the test if the key opened no debug window, or more than one.
            Dim dbg As FrmDontShow = Application.OpenForms.OfType(Of FrmDontShow)().Single()
            Try
                Assert.True(dbg.Visible)
                dbg.Picture1.Refresh()
                ' The slot lines are drawn on the picture box's own paint surface.
                Using bmp As New Drawing.Bitmap(dbg.Picture1.Width, dbg.Picture1.Height)
                    dbg.Picture1.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
                    ' The pixel is taken at the horizontal middle (8/16 of the client width),
                    ' halfway down.
                    Assert.Equal(Drawing.Color.Yellow.ToArgb(), bmp.GetPixel(CInt(8 * dbg.Picture1.ClientRectangle.Width / 16), bmp.Height \ 2).ToArgb())
                End Using
            Finally
                dbg.Close()
                RemoveHandler Application.ThreadException, onThreadException
            End Try
        End Using
        ' Checked after the form is disposed, so errors raised while painting or closing are also
        ' caught.
        Assert.Null(paintError)
    End Sub

    <Fact>
    Public Sub TheDebugWindowShowsTheLoggedError()
        ' The Guid makes the text unique, so a line from an earlier run cannot satisfy the check.
        Dim strDesc As String = "debug window log test " & Guid.NewGuid().ToString()
        ErrWrt(5, strDesc, "StartTests", 1)
        Using dbg As New FrmDontShow()
            dbg.G_showLogMsg()
            Assert.Contains(strDesc, dbg.txtLog.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearingTheTransferLogDeletesItsFile()
        Dim strFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "転送LOG.TXT")
        IO.File.WriteAllText(strFile, "old transfer log")
        Using dbg As New FrmDontShow()
            dbg.ClearComuniStatus()
        End Using
        Assert.False(IO.File.Exists(strFile))
    End Sub

    <Fact>
    Public Sub ALogOfMoreThan32767LinesIsKeptWhole()
        Dim strLog As String = GetSysLogFileName()
        ' 32767 is the largest Short, so the next write makes the count 32768, one past that
        ' range.
        IO.File.WriteAllLines(strLog, Enumerable.Repeat("old line", 32767))
        Try
            ErrWrt(5, "the 32768th line", "StartTests", 1)
            ' Both the count and the array index must reach 32768 without losing a line.
            Assert.Equal(32768, G_intLogMsgCnt)
            Assert.Contains("the 32768th line", G_strLogMsg(32768))
            Assert.Equal(32768, IO.File.ReadAllLines(strLog).Length)
        Finally
            IO.File.Delete(strLog)
        End Try
    End Sub

End Class

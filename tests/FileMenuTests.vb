Imports System.IO

Public Class FileMenuTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID-named temporary directory is used, and a new instance is built for each test, so
    ''' saved INI files never collide between tests. Dispose removes it recursively.
    ''' </summary>
    Private ReadOnly M_strDir As String = Path.Combine(Path.GetTempPath(), "wl21a20-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' The configs are globals, so every test first clears both copies, sets the edit type and
    ''' loads the defaults.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(M_strDir)
        udtWL21A20OldCfg.Initialize()
        udtWL21A20NowCfg.Initialize()
        G_intEditWlType = WL21A20A
        ResetWL21A20Cfg(udtWL21A20NowCfg)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(M_strDir, True)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheSettingsAndOpenGivesThemBack()
        Dim strFile As String = Path.Combine(M_strDir, "a.INI")
        udtWL21A20NowCfg.strTelNumb(1) = "0312345678"
        udtWL21A20NowCfg.blnIN3(1) = True
        udtWL21A20NowCfg.blnZenkaijo(1) = True
        udtWL21A20NowCfg.strTelNumbSMS(2) = "09012345678"
        udtWL21A20NowCfg.blnINSMS8(2) = True
        udtWL21A20NowCfg.blnTeikiSMS(2) = True
        udtWL21A20NowCfg.intSMSTeikiJikan = 24
        udtWL21A20NowCfg.intSettenType(4) = 1
        udtWL21A20NowCfg.lngChatTime(2) = 1500
        udtWL21A20NowCfg.lngPowerCutTime = 3000
        udtWL21A20NowCfg.strSyozaiti = "東京都千代田区"
        udtWL21A20NowCfg.strSettenInputMsg(9) = "停電です"
        udtWL21A20NowCfg.intDialType = 2
        udtWL21A20NowCfg.intOnseiEnd = 1
        udtWL21A20NowCfg.blnKidou60Sec = True
        udtWL21A20NowCfg.blnMailSiyou = True
        udtWL21A20NowCfg.strMailSikibetuCode = "A1B"
        ' Copying into Old makes these values the baseline that UpdateWlCfg compares against after
        ' the reload.
        WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)

        Assert.Equal(0S, SaveConfigFile(strFile, False, 0))
        Assert.Equal("[" & GSTR_SECTION_NAME & "]", File.ReadAllLines(strFile)(0))

        ' After a reset, Now differs from the baseline and a change is reported. Reading the file
        ' back reports no change, which shows the values were restored.
        ResetWL21A20Cfg(udtWL21A20NowCfg)
        Assert.True(UpdateWlCfg())
        Assert.Equal(0S, ReadConfigFile(strFile, 0))
        Assert.False(UpdateWlCfg())
        Assert.Equal("東京都千代田区", udtWL21A20NowCfg.strSyozaiti)
        Assert.True(udtWL21A20NowCfg.blnINSMS8(2))
    End Sub

    <Fact>
    Public Sub OverwriteKeepsTheOldFileInBackupIni()
        Dim strFile As String = Path.Combine(M_strDir, "b.INI")
        ' The backup is expected beside the application and not in the test directory. It holds
        ' the earlier content only after the second save, which passes True.
        Dim strBackup As String = Path.Combine(My.Application.Info.DirectoryPath, "backup.ini")
        udtWL21A20NowCfg.strTelNumb(1) = "0311111111"
        Assert.Equal(0S, SaveConfigFile(strFile, False, 0))

        udtWL21A20NowCfg.strTelNumb(1) = "0322222222"
        Assert.Equal(0S, SaveConfigFile(strFile, True, 0))

        Assert.Contains(GSTR_TELNUMB & "1=0311111111", File.ReadAllLines(strBackup))
        Assert.Contains(GSTR_TELNUMB & "1=0322222222", File.ReadAllLines(strFile))
    End Sub

    <Fact>
    Public Sub AnIniFileReadAgainAndSavedKeepsItsSectionsAndComments()
        Dim strFile As String = Path.Combine(M_strDir, "c.INI")
        File.WriteAllLines(strFile, {"[A]", "a=1", "[B]", ";note"})
        Dim clsIni As New Cls_Ini
        clsIni.Path = strFile
        ' Read is called twice, and section A is still expected to hold one key.
        clsIni.Read()
        Assert.True(clsIni.Read())
        Assert.Equal(1, clsIni.KeyCount(SectionName:="A"))

        Assert.True(clsIni.SetValue("B", "b", "2"))
        Assert.Equal(2, clsIni.SectCount)
        clsIni.Save()
        ' The expected output has a blank line before [B], and the new key comes before the
        ' existing comment line.
        Assert.Equal({"[A]", "a=1", "", "[B]", "b=2", ";note"}, File.ReadAllLines(strFile))
    End Sub

    <Fact>
    Public Sub OpeningAMissingFileLeavesTheSettings()
        udtWL21A20NowCfg.strTelNumb(1) = "0312345678"
        ' A missing file returns -1 and leaves the current settings in place.
        Assert.Equal(-1S, ReadConfigFile(Path.Combine(M_strDir, "none.INI"), 0))
        Assert.Equal("0312345678", udtWL21A20NowCfg.strTelNumb(1))
    End Sub

    <Fact>
    Public Sub AnEditAsksToSaveUntilSavedAndNewGoesBackToTheDefaults()
        Using frm As frmWL21A20 = StartTests.StartMainForm()
            ' Typing into the text box is expected to update the config straight away, without a
            ' save.
            StartTests.Ctl(frm, "_txtTelNum_1").Text = "0312345678"
            Assert.Equal("0312345678", udtWL21A20NowCfg.strTelNumb(1))
            Assert.True(UpdateWlCfg())
            WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)
            Assert.False(UpdateWlCfg())

            frm.MnuNewConfigFile_Click(frm.mnuNewConfigFile, EventArgs.Empty)
            Assert.Equal("", StartTests.Ctl(frm, "_txtTelNum_1").Text)
            Assert.Equal("", udtWL21A20NowCfg.strTelNumb(1))
            Assert.False(UpdateWlCfg())
        End Using
    End Sub

    <Fact>
    Public Sub TheVersionDialogShowsTheVersion()
        Using frm As New FrmAbout()
            frm.Show()
            Assert.Equal(G_OEM_VER, frm.lblVersion.Text)
        End Using
    End Sub

End Class

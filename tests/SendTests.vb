''' <summary>
''' Exercises the settings checks and conversions behind the send menu against the global
''' configuration. The constructor resets both config copies and installs an empty ignore list, so
''' the phone-number lookup in ChkSetting can never match. Tests cover the EEPROM image round trip,
''' the kuten text conversion, each pre-send check's return codes, CStringList search and sort,
''' dial-string conversion and the COM port dialog. Because the state is global, every test depends
''' on that reset, and some tests restore a field after breaking it so that later checks pass.
''' </summary>
Public Class SendTests

    Public Sub New()
        udtWL21A20OldCfg.Initialize()
        udtWL21A20NowCfg.Initialize()
        G_intEditWlType = WL21A20A
        ResetWL21A20Cfg(udtWL21A20NowCfg)
        G_slstIgnoreList = New CStringList()
    End Sub

    <Fact>
    Public Sub TheEepromImageGivesTheSettingsBack()
        udtWL21A20NowCfg.intDialType = SETTING_TYPE.akrd65Or60
        udtWL21A20NowCfg.blnKidou60Sec = True
        udtWL21A20NowCfg.blnSMSKobetuKaijo = True
        udtWL21A20NowCfg.intOnseiEnd = SETTING_TYPE.OnseiAri
        udtWL21A20NowCfg.intSettenType(5) = SETTING_TYPE.HUHUKU_ANALOG
        udtWL21A20NowCfg.lngChatTime(3) = 2500
        udtWL21A20NowCfg.lngPowerCutTime = 1200
        udtWL21A20NowCfg.strTelNumb(2) = "0312345678"
        udtWL21A20NowCfg.blnIN4(2) = True
        udtWL21A20NowCfg.blnTeihuku(2) = True
        udtWL21A20NowCfg.strTelNumbSMS(1) = "09012345678"
        udtWL21A20NowCfg.blnINSMS2(1) = True
        udtWL21A20NowCfg.blnTeikiSMS(1) = True
        udtWL21A20NowCfg.intSMSTeikiJikan = 12
        udtWL21A20NowCfg.strSMSCentorNum = "0901112222"
        udtWL21A20NowCfg.blnMailSiyou = True
        udtWL21A20NowCfg.blnMailZenKaijo = True
        udtWL21A20NowCfg.strMailSikibetuCode = "A1B"
        udtWL21A20NowCfg.strMailCentorNum = "05033334444"
        WL21A20CfgCopy(udtWL21A20NowCfg, udtWL21A20OldCfg)

        ' IntSettoEEP writes the image into tmpEEPWD, with its length in byte 0 and the data from
        ' index 1. Copying from offset 1 into tmpEEPRD imitates a device read-back, which
        ' EEPtoIntSet then decodes into Now.
        IntSettoEEP()
        Assert.Equal(CByte(G_EEP_MAX_NUM), tmpEEPWD(0))
        Array.Copy(tmpEEPWD, 1, tmpEEPRD, 0, G_EEP_MAX_NUM)
        ResetWL21A20Cfg(udtWL21A20NowCfg)
        Assert.True(UpdateWlCfg())
        EEPtoIntSet()

        Assert.False(UpdateWlCfg())
        Assert.Equal("A1B", udtWL21A20NowCfg.strMailSikibetuCode)
        Assert.Equal("05033334444", udtWL21A20NowCfg.strMailCentorNum)
    End Sub

    <Fact>
    Public Sub TheMessageTextGoesToKutenDigitsAndBack()
        Dim strKuten As String = ""
        Dim strText As String = ""
        Assert.True(ChgMojiToKuten("★玄関が開きました", strKuten))
        ' Each of the nine characters becomes four digits, a two-digit row and a two-digit cell: 9
        ' × 4 = 36.
        Assert.Equal(9 * 4, strKuten.Length)
        Assert.True(ChgKutenToMoji(strKuten, strText))
        Assert.Equal("★玄関が開きました", strText)

        ' A half-width digit is expected to fail the conversion. ChkSMSMess2 then returns the text
        ' "入力３", which the send handler puts in front of its error message.
        Assert.False(ChgMojiToKuten("入力3", strKuten))
        udtWL21A20NowCfg.strSettenInputMsg(3) = "入力3"
        Assert.Equal("入力３", ChkSMSMess2())
    End Sub

    <Fact>
    Public Sub TheSendChecksRefuseEachFaultAndPassAValidSetting()
        ' With the defaults no number is set, so the first check refuses.
        Assert.Equal(-1S, ChkTelSetting())

        ' One voice number with input 1, plus one SMS number with SMS input 1, is a setting that
        ' every check is expected to pass.
        udtWL21A20NowCfg.strTelNumb(1) = "0312345678"
        udtWL21A20NowCfg.blnIN1(1) = True
        udtWL21A20NowCfg.strTelNumbSMS(1) = "09012345678"
        udtWL21A20NowCfg.blnINSMS1(1) = True
        Assert.Equal(0S, ChkTelSetting())
        Assert.Equal(0S, ChkTelSetting2())
        Assert.Equal(0S, ChkDialSetting())
        Assert.Equal(0S, ChkSettingNew())
        Assert.Equal("", ChkSMSMess())
        Assert.Equal("", ChkSMSMess2())
        Assert.Equal(0S, ChkSMS())
        Assert.Equal(0S, ChkMail())

        ' Filling SMS slot 3 while slot 2 is empty breaks the rule that destinations fill from 1,
        ' so the check returns -1. The slot is cleared again before the next case.
        udtWL21A20NowCfg.strTelNumbSMS(3) = "09022223333"
        Assert.Equal(-1S, ChkTelSetting2())
        udtWL21A20NowCfg.strTelNumbSMS(3) = ""

        ' The "#" is accepted under the default dial type and refused only once pulse dialing is
        ' set.
        udtWL21A20NowCfg.strTelNumb(1) = "0312345678#"
        Assert.Equal(0S, ChkDialSetting())
        udtWL21A20NowCfg.intDialType = PULSE_DIAL
        Assert.Equal(-1S, ChkDialSetting())
        udtWL21A20NowCfg.strTelNumb(1) = "0312345678"

        udtWL21A20NowCfg.blnIN1(1) = False
        ' 1 means a voice destination with no alarm chosen. After the voice case is restored, 2
        ' means the same for an SMS destination.
        Assert.Equal(1S, ChkSettingNew())
        udtWL21A20NowCfg.blnIN1(1) = True
        udtWL21A20NowCfg.blnINSMS1(1) = False
        Assert.Equal(2S, ChkSettingNew())
        udtWL21A20NowCfg.blnINSMS1(1) = True

        ' Each fix lets the next code appear. Turning on periodic SMS with no time gives -1. A
        ' value of 241 is above the 240 limit and gives -2. After that, an empty procedure gives
        ' -3 and an empty center number gives -4.
        udtWL21A20NowCfg.blnTeikiSMS(1) = True
        Assert.Equal(-1S, ChkSMS())
        udtWL21A20NowCfg.intSMSTeikiJikan = 241
        Assert.Equal(-2S, ChkSMS())
        udtWL21A20NowCfg.intSMSTeikiJikan = 24
        udtWL21A20NowCfg.strSMSTuuhouTejyun = ""
        Assert.Equal(-3S, ChkSMS())
        udtWL21A20NowCfg.strSMSTuuhouTejyun = "D0D9D1D8##"
        udtWL21A20NowCfg.strSMSCentorNum = ""
        Assert.Equal(-4S, ChkSMS())

        udtWL21A20NowCfg.blnMailSiyou = True
        Assert.Equal(-1S, ChkMail())
        ' A two-character code gives -2, because the identification code must be three characters
        ' long.
        udtWL21A20NowCfg.strMailSikibetuCode = "AB"
        Assert.Equal(-2S, ChkMail())
        udtWL21A20NowCfg.strMailSikibetuCode = "ABC"
        udtWL21A20NowCfg.strMailTuuhouTejyun = ""
        Assert.Equal(-3S, ChkMail())
        udtWL21A20NowCfg.strMailTuuhouTejyun = "D9D1D8##"
        udtWL21A20NowCfg.strMailCentorNum = ""
        Assert.Equal(-4S, ChkMail())
    End Sub

    <Fact>
    Public Sub AStringListFindsItsItemsAndSortsThem()
        Dim slst As New CStringList()
        ' Before Sorted is set, IndexOf follows insertion order, so the second item added is at
        ' index 1.
        slst.AddObject("0312345678", "a")
        slst.AddObject("0120000000", "b")
        slst.AddObject("0999999999", "c")
        Assert.Equal(1, slst.IndexOf("0120000000"))
        Assert.Equal(-1, slst.IndexOf("0000000000"))

        slst.Sorted = True
        Assert.Equal({"0120000000", "0312345678", "0999999999"}, {slst.Strings_Renamed(0), slst.Strings_Renamed(1), slst.Strings_Renamed(2)})
        ' Sorting moves each object together with its string, so the lookup by string still
        ' returns "c".
        Assert.Equal("c", slst.GetObject_Renamed(slst.IndexOf("0999999999")))

        ' A sorted list is sorted again when its comparison changes, so Find still finds.
        slst.AddObject("a", "d")
        slst.AddObject("B", "e")
        ' With case-sensitive comparison, uppercase "B" sorts ahead of lowercase "a", as the
        ' expected order shows.
        slst.CaseSensitive = True
        Assert.Equal({"0120000000", "0312345678", "0999999999", "B", "a"}, Enumerable.Range(0, slst.Count).Select(Function(i) slst.Strings_Renamed(i)))
        Dim idx As Integer
        Assert.True(slst.Find("a", idx))
        Assert.Equal(4, idx)
    End Sub

    <Fact>
    Public Sub ADialStringReportsTheCharacterItCannotSend()
        Dim strCode As String = ""
        Dim strErr As String = ""
        ' With a limit of 10, the first ten digits are kept and the one character that cannot be
        ' dialed, "X", comes back in strErr. With a limit of 5, the cut-off remainder is returned
        ' there instead.
        Assert.Equal("0312345678", StrConvTell("0312345678X", 10S, strCode, strErr, True))
        Assert.Equal("X", strErr)
        Assert.Equal("03123", StrConvTell("0312345678", 5S, strCode, strErr, True))
        Assert.Equal("45678", strErr)
    End Sub

    <Fact>
    Public Sub ThePortDialogKeepsTheChosenComPort()
        ' COM.txt beside the application is deleted before and after the test. useComNo is set to
        ' -1 so the test can see it change.
        Dim strComFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "COM.txt")
        IO.File.Delete(strComFile)
        useComNo = -1
        Try
            ' This machine lists no COMn port, so the name is added to the list as a user's input.
            Using dlg As New FrmSelCommPort()
                dlg.Show()
                dlg.cmbPortName.Items.Add("COM3")
                dlg.cmbPortName.SelectedItem = "COM3"
                dlg.cmdOk.PerformClick()
            End Using
            ' OK is expected to write the port name to the file and to set useComNo to the port's
            ' number, 3.
            Assert.Equal("COM3", IO.File.ReadAllText(strComFile))
            Assert.Equal(3, useComNo)

            ' Opened again, the prompt line is selected; OK saves nothing.
            Using dlg As New FrmSelCommPort()
                dlg.Show()
                Assert.Equal(0, dlg.cmbPortName.SelectedIndex)
                dlg.cmdOk.PerformClick()
            End Using
            ' A second OK on the prompt line leaves both the file and the number unchanged.
            Assert.Equal("COM3", IO.File.ReadAllText(strComFile))
            Assert.Equal(3, useComNo)
        Finally
            IO.File.Delete(strComFile)
        End Try
    End Sub

End Class

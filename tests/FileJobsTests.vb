Imports Xunit

''' <summary>The main window's own jobs: start, Initialize, the .GSC files, Options, About and Exit.</summary>
Public Class FileJobsTests

    <Fact>
    Public Sub OpensWithDefaultsInEnglish()
        Using f = OpenMain()
            Assert.Equal("CONNECT", f.CmdConnect.Text)
            Assert.Equal("BASIC 3/3", f.TabPage5.Text)
            Assert.Equal("Welcome GSC-01 configuration.", f.ToolStripStatusLabel1.Text)
            ' Fourteen boxes are checked in one array, so a failure shows the whole list of
            ' defaults at once.
            Assert.Equal({"500", "5000", "200", "500", "5000", "200", "500", "500", "0", "500", "350", "175", "0", "1"},
                {f.DefSpeedText_0.Text, f.DefSpeedText_1.Text, f.DefSpeedText_2.Text,
                 f.OrgSpeedText_0.Text, f.OrgSpeedText_1.Text, f.OrgSpeedText_2.Text,
                 f.DefJOGSpeedText_0.Text, f.DefJOGSpeedText_1.Text, f.DefJOGSpeedText_2.Text,
                 f.JogSpeedText.Text, f.MotorInfo_0.Text, f.MotorInfo_1.Text, f.OrgOffsetText.Text, f.ExtJDialPulse.Text})
            Assert.True(f.StageMode_0.Checked And f.DirOption_0.Checked And f.SplitOption_0.Checked And f.OrgModeOption_0.Checked)
            Assert.True(f.LSOption_0.Checked And f.LSOption_2.Checked And f.ExtLSCheck_0.Checked And f.ExtLSCheck_1.Checked)
            Assert.True(f.JogCheck.Checked And f.ComSpeedOption_1.Checked And f.ComFlowCheck.Checked)
            Assert.False(f.EmgPowerCheck.Checked Or f.PowerUpCheck.Checked Or f.AutoPowerCheck.Checked Or f.ExtJDialCheck.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsThenOpenBringsEverySettingBack()
        Dim path = TempGsc()
        Using f = OpenMain()
            SetAllSettings()
            Dim saved = AllSettings()
            ' Modals returns the titles of the dialogs shown; a single "CREATE" means the save
            ' dialog appeared and no error followed.
            Assert.Equal({"CREATE"}, Modals(Sub() f.mnuFileSaveAs.PerformClick(), FileName(path)))
            ' The file is 256 bytes, whatever the settings hold.
            Assert.Equal(256, New IO.FileInfo(path).Length)
            f.CmdInit.PerformClick()
            ' Initialize first, so only the file can bring the changed settings back.
            Assert.Equal({"OPEN"}, Modals(Sub() f.mnuFileOpen.PerformClick(), FileName(path)))
            Assert.Equal(saved, AllSettings())
            ' With no controller connected, the header carries ten "0" characters as the serial.
            Assert.Equal("0000000000", Text.Encoding.ASCII.GetString(rHeader.sPATSerial))
            ' The creation date must fall within the last minute, so it is stamped at save time.
            Assert.InRange(rHeader.dCreateDate, Now.AddMinutes(-1), Now)
            ' After Initialize the box would read 5000; 9000 comes from SetAllSettings through the
            ' file.
            Assert.Equal("9000", f.DefSpeedText_1.Text)
            Assert.True(f.StageMode_1.Checked And f.DirOption_1.Checked And f.SplitOption_1.Checked And f.LSOption_1.Checked)
            Assert.Equal("Load complete config data from file.", f.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesAChangeAndCloseForgetsTheFile()
        Dim path = TempGsc()
        Using f = OpenMain()
            Modals(Sub() f.mnuFileSaveAs.PerformClick(), FileName(path))
            f.MotorCmd_2.PerformClick()
            ' With a file name already known, Save writes without showing any dialog.
            Assert.Empty(Modals(Sub() f.mnuFileSave.PerformClick()))
            Assert.Equal("Store complete config data for file.", f.ToolStripStatusLabel1.Text)
            f.CmdInit.PerformClick()
            Modals(Sub() f.mnuFileOpen.PerformClick(), FileName(path))
            Assert.Equal({"750", "375"}, {f.MotorInfo_0.Text, f.MotorInfo_1.Text})
            f.mnuFileClose.PerformClick()
            ' Close empties the shared file name and disables both Save and Close.
            Assert.Equal("", sSysFileName)
            Assert.False(f.mnuFileSave.Enabled Or f.mnuFileClose.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpenRefusesAFileThatIsNotAGsc01File()
        Dim path = TempGsc()
        ' The file has the same 256-byte size as a real one, so the refusal rests on its content,
        ' not its length.
        IO.File.WriteAllBytes(path, Enumerable.Repeat(CByte(AscW("X")), 256).ToArray())
        Using f = OpenMain()
            Modals(Sub() f.mnuFileSaveAs.PerformClick(), FileName(TempGsc()))
            ' Two titles: the open dialog, then the error box.
            Assert.Equal({"OPEN", "Load GSC-01 config file"}, Modals(Sub() f.mnuFileOpen.PerformClick(), FileName(path)))
            ' The refused file changes neither the box nor the shared value.
            Assert.Equal("5000", f.DefSpeedText_1.Text)
            Assert.Equal(5000, lPATDefSpeedMax)
            ' The status text stays the one set by the earlier Save As.
            Assert.Equal("Store complete config data for file.", f.ToolStripStatusLabel1.Text)
            ' Save stays disabled after the refusal, even though Save As had given the form a
            ' file.
            Assert.False(f.mnuFileSave.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InitializeRestoresTheDefaults()
        Using f = OpenMain()
            SetAllSettings()
            ' MotorCmd_1 sets the currents to 660 and 330 before Initialize puts back 350 and 175.
            f.MotorCmd_1.PerformClick()
            f.CmdInit.PerformClick()
            Assert.Equal({"350", "175", "5000", "500"}, {f.MotorInfo_0.Text, f.MotorInfo_1.Text, f.DefSpeedText_1.Text, f.JogSpeedText.Text})
            Assert.True(f.StageMode_0.Checked And f.LSOption_0.Checked And f.ExtLSCheck_1.Checked And f.ComSpeedOption_1.Checked)
            Assert.Equal(5000, lPATORGSpeedMax)
            Assert.Equal("BASIC 3/3", f.TabPage5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsKeepOnOkAndDropOnCancel()
        Using f = OpenMain()
            ' Builds a handler for the Options dialog that makes the same three edits and then
            ' presses the named button.
            Dim change = Function(button As String) Sub(d As Windows.Forms.Form)
                                                        Dim o = CType(d, frmOptions)
                                                        o.PortCombo.Text = "/dev/ttyGSC"
                                                        o.LoadCheck.Checked = False
                                                        o.ExtCheck.Checked = True
                                                        Press(button)(d)
                                                    End Sub
            Dim port = sSysComPort
            ' Cancel leaves the port and the load flag as they were.
            Assert.Equal({"Options"}, Modals(Sub() f.mnuToolsOptions.PerformClick(), change("Cancel")))
            Assert.Equal(port, sSysComPort)
            Assert.True(bSysModeLoad)
            ' With extended mode off, selecting tab index 4 is refused.
            f.TabControl1.SelectedIndex = 4
            Assert.NotEqual(4, f.TabControl1.SelectedIndex)

            ' OK keeps all three edits; the write-check box was not touched, so it stays True.
            Modals(Sub() f.mnuToolsOptions.PerformClick(), change("OK"))
            Assert.Equal("/dev/ttyGSC", sSysComPort)
            Assert.False(bSysModeLoad)
            Assert.True(bSysModeWrCheck)
            f.TabControl1.SelectedIndex = 4
            ' Extended mode now on, the fifth tab can be selected.
            Assert.Equal(4, f.TabControl1.SelectedIndex)
        End Using
        ' The port name is shared by all tests, so it is put back to COM1.
        sSysComPort = "COM1"
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Using f = OpenMain()
            Dim version = ""
            Dim read = Sub(d As Windows.Forms.Form)
                           version = CType(d, frmAbout).LabelVersion.Text
                           Press("OK")(d)
                       End Sub
            ' The dialog title is "About Version", and its label is read before OK closes it.
            Assert.Equal({"About Version"}, Modals(Sub() f.mnuHelpAbout.PerformClick(), read))
            Assert.Equal("Version 1.0.0.0", version)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Using f = OpenMain()
            f.mnuFileExit.PerformClick()
            ' Exit disposes the main form.
            Assert.True(f.IsDisposed)
        End Using
    End Sub

End Class

Imports Xunit

''' <summary>CONNECT, LOAD, STORE and DISCONNECT against the GSC-01 stand-in in stubs/.</summary>
Public Class LinkTests
    Implements IDisposable

    ''' <summary>
    ''' A unique path under the temp folder serves as the port name, so tests never share one.
    ''' </summary>
    Private ReadOnly port As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly standIn As Process

    Public Sub New()
        Dim script = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "gsc01_standin.py")
        ' Starts the Python script with the port path as its argument, redirecting its output so
        ' the test can read it.
        standIn = Process.Start(New ProcessStartInfo("python3", """" & script & """ """ & port & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' The script prints the path back once ready; waiting for that line keeps the test from
        ' opening the port too early.
        Assert.Equal(port, standIn.StandardOutput.ReadLine())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process is killed and awaited before its path is deleted.
        standIn.Kill()
        standIn.WaitForExit()
        IO.File.Delete(port)
        ' Restores the shared port name for the other tests.
        sSysComPort = "COM1"
    End Sub

    ''' <summary>Sets the port, and whether STORE asks first, in Tools > Options.</summary>
    Private Sub SetOptions(ByVal f As frmMain, ByVal path As String)
        Modals(Sub() f.mnuToolsOptions.PerformClick(),
               Sub(d)
                   CType(d, frmOptions).PortCombo.Text = path
                   ' Unticking the write check lets STORE run without a confirmation dialog.
                   CType(d, frmOptions).WrCheck.Checked = False
                   Press("OK")(d)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheControllerAndDisconnectForgetsIt()
        Using f = OpenMain()
            SetOptions(f, port)
            ' No dialog at all means the connection and the load both succeeded.
            Assert.Empty(Modals(Sub() f.CmdConnect.PerformClick()))
            Assert.Equal({"STUB000001", "1.00", "001", "261215"}, {f.infoLabel_3.Text, f.infoLabel_4.Text, f.infoLabel_5.Text, f.infoLabel_7.Text})
            ' The load-on-connect option is on by default, so the controller's settings replace
            ' the defaults right away.
            Assert.Equal({"1000", "10000", "660"}, {f.DefSpeedText_0.Text, f.DefSpeedText_1.Text, f.MotorInfo_0.Text})
            Assert.Equal(Drawing.Color.Lime, f.PictureBox1.BackColor)
            Assert.Equal("DISCONNECT", f.CmdConnect.Text)
            Assert.False(f.mnuToolsOptions.Enabled)
            Assert.Equal("Connected GSC-01,with load config data.", f.ToolStripStatusLabel1.Text)

            f.CmdConnect.PerformClick()
            ' After disconnect, the info labels go back to x placeholders.
            Assert.Equal({"xxxxxxxxxx", "x.xx", "xxx", "xxxxxx"}, {f.infoLabel_3.Text, f.infoLabel_4.Text, f.infoLabel_5.Text, f.infoLabel_7.Text})
            Assert.Equal(Drawing.Color.Red, f.PictureBox1.BackColor)
            Assert.True(f.mnuToolsOptions.Enabled)
            Assert.False(f.SerialPort1.IsOpen Or bPATValid)
        End Using
    End Sub

    <Fact>
    Public Sub StoredSettingsComeBackThroughLoad()
        Using f = OpenMain()
            SetOptions(f, port)
            f.CmdConnect.PerformClick()
            SetAllSettings()
            Dim stored = AllSettings()
            ' An empty list means the write went through without an error box.
            Assert.Empty(Modals(Sub() f.CmdStore.PerformClick()))
            Assert.Equal("Store complete config data.", f.ToolStripStatusLabel1.Text)
            ' Initialize then LOAD, so the settings can only come back from the controller.
            f.CmdInit.PerformClick()
            f.CmdLoad.PerformClick()
            Assert.Equal(stored, AllSettings())
            Assert.Equal({"9000", "660"}, {f.DefSpeedText_1.Text, f.MotorInfo_0.Text})
            Assert.Equal("Load complete config data from GSC-01.", f.ToolStripStatusLabel1.Text)
            ' Disconnects so the port is closed before Dispose removes its path.
            f.CmdConnect.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWhereNothingAnswersFails()
        Using f = OpenMain()
            ' Nothing was created at this path, so the connection cannot work.
            SetOptions(f, port & ".none")
            ' Exactly one error box appears, with the English title that ComErrorMsg uses.
            Assert.Equal({"GSC-01 LINK"}, Modals(Sub() f.CmdConnect.PerformClick()))
            Assert.False(f.SerialPort1.IsOpen Or bPATValid)
            Assert.Equal(Drawing.Color.Red, f.PictureBox1.BackColor)
            Assert.Equal("CONNECT", f.CmdConnect.Text)
        End Using
    End Sub

End Class

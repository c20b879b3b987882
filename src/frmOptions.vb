''' <summary>
''' Shows the port name and three mode flags from the shared settings when the dialog loads, and
''' copies them back only when OK is clicked. Closing with Cancel leaves the shared values as they
''' were.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '通信ポートの一覧（一覧にないデバイス名も入力できる）
        PortCombo.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        ' Setting Text rather than picking an item keeps a saved name even when GetPortNames does
        ' not list it.
        PortCombo.Text = sSysComPort
        LoadCheck.Checked = bSysModeLoad
        WrCheck.Checked = bSysModeWrCheck
        ExtCheck.Checked = bExtMode

        '英語モードか？
        If iLangMode = ENUM_LANG_ENG Then
            Me.Text = "Options"
            PortLabel.Text = "COM port"
            LoadCheck.Text = "Load config data when connecting"
            WrCheck.Text = "Confirm before storing"
            ExtCheck.Text = "Extended mode"
            CancelBtn.Text = "Cancel"
        End If
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        '設定の保持（キャンセル時は何もしない）
        sSysComPort = PortCombo.Text
        bSysModeLoad = LoadCheck.Checked
        bSysModeWrCheck = WrCheck.Checked
        bExtMode = ExtCheck.Checked
    End Sub

End Class

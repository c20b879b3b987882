<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PortLabel = New System.Windows.Forms.Label
        Me.PortCombo = New System.Windows.Forms.ComboBox
        Me.LoadCheck = New System.Windows.Forms.CheckBox
        Me.WrCheck = New System.Windows.Forms.CheckBox
        Me.ExtCheck = New System.Windows.Forms.CheckBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PortLabel
        '
        Me.PortLabel.Location = New System.Drawing.Point(12, 17)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(90, 20)
        Me.PortLabel.TabIndex = 0
        Me.PortLabel.Text = "通信ポート"
        '
        'PortCombo
        '
        Me.PortCombo.Location = New System.Drawing.Point(108, 14)
        Me.PortCombo.Name = "PortCombo"
        Me.PortCombo.Size = New System.Drawing.Size(200, 20)
        Me.PortCombo.TabIndex = 1
        '
        'LoadCheck
        '
        Me.LoadCheck.Location = New System.Drawing.Point(14, 48)
        Me.LoadCheck.Name = "LoadCheck"
        Me.LoadCheck.Size = New System.Drawing.Size(294, 20)
        Me.LoadCheck.TabIndex = 2
        Me.LoadCheck.Text = "接続時に設定値を読み込む"
        Me.LoadCheck.UseVisualStyleBackColor = True
        '
        'WrCheck
        '
        Me.WrCheck.Location = New System.Drawing.Point(14, 74)
        Me.WrCheck.Name = "WrCheck"
        Me.WrCheck.Size = New System.Drawing.Size(294, 20)
        Me.WrCheck.TabIndex = 3
        Me.WrCheck.Text = "設定値書込み前に確認する"
        Me.WrCheck.UseVisualStyleBackColor = True
        '
        'ExtCheck
        '
        Me.ExtCheck.Location = New System.Drawing.Point(14, 100)
        Me.ExtCheck.Name = "ExtCheck"
        Me.ExtCheck.Size = New System.Drawing.Size(294, 20)
        Me.ExtCheck.TabIndex = 4
        Me.ExtCheck.Text = "拡張モード"
        Me.ExtCheck.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(152, 132)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 26)
        Me.OKButton.TabIndex = 5
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(233, 132)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(75, 26)
        Me.CancelBtn.TabIndex = 6
        Me.CancelBtn.Text = "キャンセル"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ExtCheck)
        Me.Controls.Add(Me.WrCheck)
        Me.Controls.Add(Me.LoadCheck)
        Me.Controls.Add(Me.PortCombo)
        Me.Controls.Add(Me.PortLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PortLabel As System.Windows.Forms.Label
    Friend WithEvents PortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents LoadCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WrCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ExtCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button

End Class

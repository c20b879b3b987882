''' <summary>
''' Shows the version dialog, with English titles in English mode and only a Japanese version label
''' otherwise.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '英語モードか？
        If iLangMode = ENUM_LANG_ENG Then
            Me.Text = "About Version"
            LabelTitle.Text = "GSC-01 configuration"
            LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
        Else
            LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString()
        End If
    End Sub

End Class

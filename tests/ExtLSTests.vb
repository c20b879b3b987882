Imports Xunit

''' <summary>The extended tab's LS(+) and LS(-) boxes, and how SetMainForm shows them again.</summary>
Public Class ExtLSTests

    <Fact>
    Public Sub EachBoxTicksAndUnticksAndComesBackFromAFile()
        Using f = OpenMain()
            ' Saves to a fresh temp file, resets with Initialize, then opens the file again, so
            ' the checks that follow prove the boxes are rebuilt from the file and not left over
            ' from before.
            Dim reopen = Sub()
                             Dim path = TempGsc()
                             Modals(Sub() f.mnuFileSaveAs.PerformClick(), FileName(path))
                             f.CmdInit.PerformClick()
                             Modals(Sub() f.mnuFileOpen.PerformClick(), FileName(path))
                         End Sub
            ' Both boxes start ticked, so one click unticks box 0 and disables its frame; its mode
            ' becomes -1 while box 1 stays 0.
            Click(f.ExtLSCheck_0)
            Dim shown = {f.ExtLSCheck_0.Checked, f.LSFrame_0.Enabled, f.ExtLSCheck_1.Checked, f.LSFrame_1.Enabled}
            Assert.Equal({False, False, True, True}, shown)
            Assert.Equal({-1, 0}, iPATLSMode)
            reopen()
            Assert.Equal(shown, {f.ExtLSCheck_0.Checked, f.LSFrame_0.Enabled, f.ExtLSCheck_1.Checked, f.LSFrame_1.Enabled})

            ' Ticking box 0 again and unticking box 1 swaps the state, giving modes 0 and -1.
            Click(f.ExtLSCheck_0)
            Click(f.ExtLSCheck_1)
            shown = {f.ExtLSCheck_0.Checked, f.LSFrame_0.Enabled, f.ExtLSCheck_1.Checked, f.LSFrame_1.Enabled}
            Assert.Equal({True, True, False, False}, shown)
            Assert.Equal({0, -1}, iPATLSMode)
            reopen()
            Assert.Equal(shown, {f.ExtLSCheck_0.Checked, f.LSFrame_0.Enabled, f.ExtLSCheck_1.Checked, f.LSFrame_1.Enabled})

            ' Re-ticking box 1 returns both modes to 0 and re-enables its frame.
            Click(f.ExtLSCheck_1)
            Assert.Equal({True, True}, {f.ExtLSCheck_1.Checked, f.LSFrame_1.Enabled})
            Assert.Equal({0, 0}, iPATLSMode)
        End Using
    End Sub

End Class

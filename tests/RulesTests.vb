Imports Xunit

''' <summary>The rules that the boxes enforce when focus leaves them.</summary>
Public Class RulesTests

    <Fact>
    Public Sub SpeedsRoundToHundredsAndSStaysNotAboveF()
        Using f = OpenMain()
            ' Enter returns the box text after focus leaves, so it shows what the rules kept; 160
            ' rounds up to 200.
            Assert.Equal("200", Enter(f.DefSpeedText_0, "160"))
            ' 250 also comes out as 200.
            Assert.Equal("200", Enter(f.DefSpeedText_0, "250"))
            ' 6000 would put S above F (5000), so the old 200 is kept.
            Assert.Equal("200", Enter(f.DefSpeedText_0, "6000"))
            ' F of 100 would fall below S, so 5000 stays.
            Assert.Equal("5000", Enter(f.DefSpeedText_1, "100"))
            Assert.Equal("500", Enter(f.OrgSpeedText_0, "5100"))
            Assert.Equal("5000", Enter(f.OrgSpeedText_1, "400"))
            Assert.Equal("500", Enter(f.DefJOGSpeedText_0, "600"))
            Assert.Equal("500", Enter(f.DefJOGSpeedText_1, "400"))
            ' The shared values match the boxes, so each rule also decides what is stored.
            Assert.Equal({200, 5000, 500, 5000, 500, 500},
                {lPATDefSpeedMin, lPATDefSpeedMax, lPATORGSpeedMin, lPATORGSpeedMax, lPATJOGSpeedMin, lPATJOGSpeedMax})
        End Using
    End Sub

    <Fact>
    Public Sub EntriesOutsideTheirRangesKeepTheOldValue()
        Using f = OpenMain()
            ' 30100 is over the limit, so the old value stays, while 30049 rounds to 30000 and is
            ' accepted.
            Assert.Equal("5000", Enter(f.DefSpeedText_1, "30100"))
            Assert.Equal("30000", Enter(f.OrgSpeedText_1, "30049"))
            Assert.Equal("500", Enter(f.DefSpeedText_0, "50"))
            ' 1001 is refused and 1000 accepted, so 1000 is the top of the time range.
            Assert.Equal("200", Enter(f.DefSpeedText_2, "1001"))
            Assert.Equal("1000", Enter(f.OrgSpeedText_2, "1000"))
            ' -1 is refused, keeping 0.
            Assert.Equal("0", Enter(f.DefJOGSpeedText_2, "-1"))
            ' 16777215 is the largest offset accepted; one more is refused.
            Assert.Equal("16777215", Enter(f.OrgOffsetText, "16777215"))
            Assert.Equal("16777215", Enter(f.OrgOffsetText, "16777216"))
            ' Pulse counts from 1 to 9999 are accepted; 10000, 0 and an empty box keep the old
            ' value.
            Assert.Equal("1", Enter(f.ExtJDialPulse, "10000"))
            Assert.Equal("9999", Enter(f.ExtJDialPulse, "9999"))
            Assert.Equal("9999", Enter(f.ExtJDialPulse, "0"))
            Assert.Equal("9999", Enter(f.ExtJDialPulse, ""))
            ' Text that is not a number keeps the old value in every box tried.
            Assert.Equal("16777215", Enter(f.OrgOffsetText, "abc"))
            Assert.Equal("500", Enter(f.DefSpeedText_0, ""))
            Assert.Equal("500", Enter(f.JogSpeedText, "x"))
        End Using
    End Sub

    <Fact>
    Public Sub JogSpeedSetsTheWholeJogRangeAndFollowsItsMax()
        Using f = OpenMain()
            ' 30001 is refused, so 500 stays.
            Assert.Equal("500", Enter(f.JogSpeedText, "30001"))
            ' 1150 rounds to 1200, and that one entry sets the JOG minimum and maximum both to
            ' 1200 with time 0.
            Assert.Equal("1200", Enter(f.JogSpeedText, "1150"))
            Assert.Equal({"1200", "1200", "0"}, {f.DefJOGSpeedText_0.Text, f.DefJOGSpeedText_1.Text, f.DefJOGSpeedText_2.Text})
            ' Changing the JOG maximum updates the single JOG speed box too.
            Enter(f.DefJOGSpeedText_1, "2000")
            Assert.Equal("2000", f.JogSpeedText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MotorCurrentsComeFromPresetsOrCheckedManualEntries()
        Using f = OpenMain()
            ' The MotorCmd_1 preset sets the run and stop currents to 660 and 330.
            f.MotorCmd_1.PerformClick()
            Assert.Equal({660, 330}, {iPATMotRun, iPATMotStop})
            ' A manual run current of 900 brings one box with an OK button, and the box falls back
            ' to 350.
            Assert.Single(Modals(Sub() Validate(f.MotorInfo_0, "900"), Press("OK")))
            Assert.Equal("350", f.MotorInfo_0.Text)
            ' "0200" is a valid manual entry; MotorCmd_3 applies the entries, and the leading zero
            ' disappears from the box.
            f.MotorInfo_1.Text = "0200"
            f.MotorCmd_3.PerformClick()
            Assert.Equal({350, 200}, {iPATMotRun, iPATMotStop})
            Assert.Equal("200", f.MotorInfo_1.Text)
        End Using
    End Sub

End Class

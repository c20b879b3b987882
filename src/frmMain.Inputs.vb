' Event handlers on frmMain turn the settings controls into values in shared iPAT, bPAT and lPAT
' fields kept elsewhere on the form. Option buttons and check boxes write a fixed value straight
' away, and some of them also enable or disable the controls that depend on them. Numeric text
' boxes are checked when they lose focus. A value within range is stored, and the box is then
' refilled from the stored field, so rejected text reverts to the last good value. Speed pairs are
' linked: each minimum is capped by the current maximum and each maximum is floored by the current
' minimum, so min never exceeds max whatever order fields are edited in.
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	' GSC-01 Configuration
	Private Sub ComSpeedOption_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSpeedOption_2.Click
		' The stored value is the option's own suffix, 2 or 3, and these two handlers are the only
		' writers of iPATSIOSpeed here.
		iPATSIOSpeed = 2
	End Sub
	
	Private Sub ComSpeedOption_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSpeedOption_3.Click
		iPATSIOSpeed = 3
	End Sub
	
	Private Sub JogCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles JogCheck.CheckedChanged
		If JogCheck.Checked = False Then
			bPATExtJOG = False
		Else
			bPATExtJOG = True
		End If
	End Sub
	
	Private Sub LSOption_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LSOption_0.Click
		' Element 0 belongs to LSOption_0/1 and element 1 to LSOption_2/3. 0 and 1 are the two
		' choices, and -1 is written only by the ExtLSCheck handlers when that input is switched
		' off.
		iPATLSMode(0) = 0
	End Sub
	
	Private Sub LSOption_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LSOption_1.Click
		iPATLSMode(0) = 1
	End Sub
	
	Private Sub LSOption_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LSOption_2.Click
		iPATLSMode(1) = 0
	End Sub
	
	Private Sub LSOption_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LSOption_3.Click
		iPATLSMode(1) = 1
	End Sub
	
	Private Sub EmgPowerCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EmgPowerCheck.CheckedChanged
		If EmgPowerCheck.Checked = False Then
			' The mapping is inverted: an unchecked box sets bPATEMGStopMode True.
			bPATEMGStopMode = True
		Else
			bPATEMGStopMode = False
		End If
	End Sub
	
	Private Sub JogSpeedText_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles JogSpeedText.LostFocus
		Dim bAvailable As Boolean
		Dim lTempVal As Long
		
		' The flag stays False for non-numeric or out-of-range text, and then nothing is stored.
		bAvailable = False
		If IsNumeric(JogSpeedText.Text) Then
			lTempVal = CLng(JogSpeedText.Text)
			' The range is checked on the typed value before rounding, so 30040 passes and rounds
			' down to 30000.
			If lTempVal >= 100 And lTempVal <= 30000 Then
				' "/" divides as Double and assigning back to Long rounds, so this pair rounds to
				' the nearest hundred, with halves going to even: 1260 gives 1300, 1250 gives 1200
				' and 1350 gives 1400.
				lTempVal = lTempVal / 100
				lTempVal = lTempVal * 100
				bAvailable = True
			End If
		End If
		
		If bAvailable = True Then
			' A value equal to the current maximum changes nothing, so the separate JOG min and
			' time settings survive.
			If lTempVal <> lPATJOGSpeedMax Then
				' A new jog speed collapses the JOG range to one speed with zero time and mirrors
				' all three values into the DefJOGSpeedText boxes.
				lPATJOGSpeedMin = lTempVal
				lPATJOGSpeedMax = lTempVal
				iPATJOGSpeedTime = 0
				DefJOGSpeedText_0.Text = Format(lPATJOGSpeedMin, "####0")
				DefJOGSpeedText_1.Text = Format(lPATJOGSpeedMax, "####0")
				DefJOGSpeedText_2.Text = Format(iPATJOGSpeedTime, "###0")
			End If
		End If
		' This always runs, so invalid input is replaced by the stored maximum.
		JogSpeedText.Text = Format(lPATJOGSpeedMax, "####0")
	End Sub
	
	Private Sub StageMode_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StageMode_0.Click
		bPATStageMode = False
	End Sub
	
	Private Sub StageMode_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StageMode_1.Click
		bPATStageMode = True
	End Sub
	
	Private Sub DirOption_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DirOption_0.Click
		bPATDIRMode = False
	End Sub
	
	Private Sub DirOption_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DirOption_1.Click
		bPATDIRMode = True
	End Sub
	
	Private Sub SplitOption_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SplitOption_0.Click
		' The mapping is inverted: option 0 stores 1 and option 1 stores 0.
		iPATMotSplit = 1
	End Sub
	
	Private Sub SplitOption_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SplitOption_1.Click
		iPATMotSplit = 0
	End Sub
	
	Private Sub OrgModeOption_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgModeOption_0.Click
		iPATORGMode = 0
		' The offset label and box are usable only in mode 0, and mode 1 greys them out.
		OrgLabel_0.Enabled = True
		OrgOffsetText.Enabled = True
	End Sub
	
	Private Sub OrgModeOption_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgModeOption_1.Click
		iPATORGMode = 1
		OrgLabel_0.Enabled = False
		OrgOffsetText.Enabled = False
	End Sub
	
	Private Sub OrgOffsetText_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgOffsetText.LostFocus
		Dim bAvailable As Boolean
		Dim lTempVal As Long
		
		bAvailable = False
		If IsNumeric(OrgOffsetText.Text) Then
			lTempVal = CLng(OrgOffsetText.Text)
			' Only whole values from 0 to 16777215 inclusive are accepted, and negative text is
			' rejected.
			If lTempVal >= 0 And lTempVal <= 16777215 Then
				bAvailable = True
			End If
		End If
		
		If bAvailable = True Then
			If lTempVal <> lPATORGOffset Then
				lPATORGOffset = lTempVal
			End If
		End If
		' Refilling from lPATORGOffset reverts rejected text.
		OrgOffsetText.Text = Format(lPATORGOffset, "#######0")
	End Sub
	
	Private Sub PowerUpCheck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PowerUpCheck.Click
		If PowerUpCheck.Checked = False Then
			bPATStartPower = False
		Else
			bPATStartPower = True
		End If
	End Sub
	
	Private Sub AutoPowerCheck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AutoPowerCheck.Click
		If AutoPowerCheck.Checked = False Then
			bPATAutoPower = False
		Else
			bPATAutoPower = True
		End If
	End Sub
	
	Private Sub ExtLSCheck_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExtLSCheck_0.Click
		If ExtLSCheck_0.Checked = False Then
			LSFrame_0.Enabled = False
			LSOption_0.Enabled = False
			LSOption_1.Enabled = False
			
			' Even when disabled, the first option is forced checked, so re-enabling starts from
			' choice 0, which matches the stored value set below.
			LSOption_0.Checked = True
			LSOption_1.Checked = False
			' -1 marks this limit input as off, which is distinct from the 0 and 1 choices.
			iPATLSMode(0) = -1
		Else
			LSFrame_0.Enabled = True
			LSOption_0.Enabled = True
			LSOption_1.Enabled = True
			
			LSOption_0.Checked = True
			LSOption_1.Checked = False
			iPATLSMode(0) = 0
		End If
	End Sub
	
	Private Sub ExtLSCheck_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExtLSCheck_1.Click
		If ExtLSCheck_1.Checked = False Then
			LSFrame_1.Enabled = False
			LSOption_2.Enabled = False
			LSOption_3.Enabled = False
			
			LSOption_2.Checked = True
			LSOption_3.Checked = False
			iPATLSMode(1) = -1
		Else
			LSFrame_1.Enabled = True
			LSOption_2.Enabled = True
			LSOption_3.Enabled = True
			
			LSOption_2.Checked = True
			LSOption_3.Checked = False
			iPATLSMode(1) = 0
		End If
	End Sub
	
	Private Sub ExtJDialCheck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExtJDialCheck.Click
		If ExtJDialCheck.Checked = False Then
			' The flag and the enabled state of the pulse controls are switched together, so the
			' pulse box is only editable while the mode is on.
			bPATJDialMode = False
			ExtJdialLabel_0.Enabled = False
			ExtJdialLabel_1.Enabled = False
			ExtJDialPulse.Enabled = False
		Else
			bPATJDialMode = True
			ExtJdialLabel_0.Enabled = True
			ExtJdialLabel_1.Enabled = True
			ExtJDialPulse.Enabled = True
		End If
	End Sub
	
	Private Sub ExtJDialPulse_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExtJDialPulse.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(ExtJDialPulse.Text) Then
			lTempVal = CLng(ExtJDialPulse.Text)
			' The bounds are exclusive, accepting 1 to 9999. 0, negatives and 10000 leave
			' iPATJDialPulse unchanged.
			If lTempVal > 0 And lTempVal < 10000 Then
				iPATJDialPulse = lTempVal
			End If
		End If
		ExtJDialPulse.Text = Format(iPATJDialPulse, "###0")
	End Sub
	
	Private Sub DefSpeedText_0_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefSpeedText_0.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefSpeedText_0.Text) Then
			lTempVal = CLng(DefSpeedText_0.Text)
			' Rounding happens before the range check here, so 150 becomes 200, and 50 becomes 0
			' and is rejected for being under 100.
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			' The minimum is capped by the current maximum. To raise both above the current
			' maximum, the maximum must be edited first.
			If lTempVal >= 100 And lTempVal <= lPATDefSpeedMax Then lPATDefSpeedMin = lTempVal
		End If
		DefSpeedText_0.Text = Format(lPATDefSpeedMin, "####0")
	End Sub
	
	Private Sub DefSpeedText_1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefSpeedText_1.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefSpeedText_1.Text) Then
			lTempVal = CLng(DefSpeedText_1.Text)
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			' The maximum is floored by the current minimum and capped at 30000. For example, with
			' min 500, entering 420 rounds to 400 and is refused.
			If lTempVal >= lPATDefSpeedMin And lTempVal <= 30000 Then lPATDefSpeedMax = lTempVal
		End If
		DefSpeedText_1.Text = Format(lPATDefSpeedMax, "####0")
	End Sub
	
	Private Sub DefSpeedText_2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefSpeedText_2.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefSpeedText_2.Text) Then
			lTempVal = CLng(DefSpeedText_2.Text)
			' Times from 0 to 1000 inclusive are accepted, with no rounding.
			If lTempVal >= 0 And lTempVal <= 1000 Then iPATDefSpeedTime = lTempVal
		End If
		DefSpeedText_2.Text = Format(iPATDefSpeedTime, "###0")
	End Sub
	
	Private Sub OrgSpeedText_0_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgSpeedText_0.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(OrgSpeedText_0.Text) Then
			lTempVal = CLng(OrgSpeedText_0.Text)
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			' This follows the same min/max rule as DefSpeedText_0, applied to the origin speed
			' pair.
			If lTempVal >= 100 And lTempVal <= lPATORGSpeedMax Then lPATORGSpeedMin = lTempVal
		End If
		OrgSpeedText_0.Text = Format(lPATORGSpeedMin, "####0")
	End Sub
	
	Private Sub OrgSpeedText_1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgSpeedText_1.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(OrgSpeedText_1.Text) Then
			lTempVal = CLng(OrgSpeedText_1.Text)
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			' The origin maximum must lie between the current origin minimum and 30000 after
			' rounding.
			If lTempVal >= lPATORGSpeedMin And lTempVal <= 30000 Then lPATORGSpeedMax = lTempVal
		End If
		OrgSpeedText_1.Text = Format(lPATORGSpeedMax, "####0")
	End Sub
	
	Private Sub OrgSpeedText_2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OrgSpeedText_2.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(OrgSpeedText_2.Text) Then
			lTempVal = CLng(OrgSpeedText_2.Text)
			If lTempVal >= 0 And lTempVal <= 1000 Then iPATORGSpeedTime = lTempVal
		End If
		OrgSpeedText_2.Text = Format(iPATORGSpeedTime, "###0")
	End Sub
	
	Private Sub DefJOGSpeedText_0_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefJOGSpeedText_0.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefJOGSpeedText_0.Text) Then
			lTempVal = CLng(DefJOGSpeedText_0.Text)
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			' The JOG minimum cannot exceed the JOG maximum currently stored.
			If lTempVal >= 100 And lTempVal <= lPATJOGSpeedMax Then lPATJOGSpeedMin = lTempVal
		End If
		DefJOGSpeedText_0.Text = Format(lPATJOGSpeedMin, "####0")
	End Sub
	
	Private Sub DefJOGSpeedText_1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefJOGSpeedText_1.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefJOGSpeedText_1.Text) Then
			lTempVal = CLng(DefJOGSpeedText_1.Text)
			lTempVal = lTempVal / 100
			lTempVal = lTempVal * 100
		
			If lTempVal >= lPATJOGSpeedMin And lTempVal <= 30000 Then
				' JogSpeedText is kept equal to the JOG maximum, the same value
				' JogSpeedText_LostFocus displays.
				lPATJOGSpeedMax = lTempVal
				JogSpeedText.Text = Format(lTempVal, "####0")
			End If
		End If
		DefJOGSpeedText_1.Text = Format(lPATJOGSpeedMax, "####0")
	End Sub
	
	Private Sub DefJOGSpeedText_2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefJOGSpeedText_2.LostFocus
		Dim lTempVal As Long
		
		If IsNumeric(DefJOGSpeedText_2.Text) Then
			lTempVal = CLng(DefJOGSpeedText_2.Text)
			' Out-of-range or non-numeric time leaves iPATJOGSpeedTime as it was.
			If lTempVal >= 0 And lTempVal <= 1000 Then iPATJOGSpeedTime = lTempVal
		End If
		DefJOGSpeedText_2.Text = Format(iPATJOGSpeedTime, "###0")
	End Sub
	
	Private Sub MotorInfo_0_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MotorInfo_0.Validated
		If IsNumeric(MotorInfo_0.Text) Then
			' The empty branch means acceptance. 350 to 750 inclusive is kept as typed, decimals
			' included.
			If Val(MotorInfo_0.Text) >= 350 AndAlso Val(MotorInfo_0.Text) <= 750 Then
				
			Else
				' A numeric value out of range jumps to the same error path as non-numeric text.
				GoTo NumberError
			End If
		Else
NumberError: 
			' After the message, focus returns to the box and its text resets to the lower bound
			' 350, not to a previous value.
			MsgBox("Input Error !", MsgBoxStyle.Critical)
			MotorInfo_0.Focus()
			MotorInfo_0.Text = "350"
		End If
	End Sub
	
	Private Sub MotorInfo_1_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MotorInfo_1.Validated
		If IsNumeric(MotorInfo_1.Text) Then
			' The same pattern applies with bounds 175 to 375, and bad input resets to 175.
			If Val(MotorInfo_1.Text) >= 175 AndAlso Val(MotorInfo_1.Text) <= 375 Then
				
			Else
				GoTo NumberError
			End If
		Else
NumberError: 
			MsgBox("Input Error !", MsgBoxStyle.Critical)
			MotorInfo_1.Focus()
			MotorInfo_1.Text = "175"
		End If
	End Sub
	
	Private Sub MotorCmd_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MotorCmd_3.Click
		' Both motor fields are taken from the boxes' text by implicit conversion only when this
		' command is clicked. Validation alone does not store them.
		iPATMotRun = MotorInfo_0.Text
		iPATMotStop = MotorInfo_1.Text
		
		' Refilling from the stored fields makes each box show exactly what was kept.
		MotorInfo_0.Text = Format(iPATMotRun, "##0")
		MotorInfo_1.Text = Format(iPATMotStop, "##0")
	End Sub
End Class

Imports System.Windows.Forms

' Every test drives the one set of common variables, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives frmMain as a user would: clicks, typed entries and answers to modal windows.</summary>
Friend Module UI

    ''' <summary>Opens the main window as the program starts it, under an English culture.</summary>
    Function OpenMain() As frmMain
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ''' <summary>A new path for a settings file.</summary>
    Function TempGsc() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".GSC")
    End Function

    ''' <summary>Sets every controller setting to a value that InitPATConfig does not use.</summary>
    Sub SetAllSettings()
        lPATDefSpeedMin = 800 : lPATDefSpeedMax = 9000 : iPATDefSpeedTime = 300
        lPATORGSpeedMin = 600 : lPATORGSpeedMax = 4000 : iPATORGSpeedTime = 100
        lPATJOGSpeedMin = 700 : lPATJOGSpeedMax = 1200 : iPATJOGSpeedTime = 50
        bPATStartPower = True : bPATAutoPower = True : bPATEMGStopMode = False : bPATExtJOG = False
        bPATAutoCfgMode = True : iPATSIOSpeed = 3 : bPATSIOFlow = False : bPATJDialMode = True
        iPATJDialPulse = 25 : iPATORGMode = 1 : lPATORGOffset = 12345
        iPATLSMode(0) = 1 : iPATLSMode(1) = -1 : bPATDIRMode = True : iPATMotSplit = 0
        iPATMotRun = 660 : iPATMotStop = 330 : iPATMotTime = 7 : bPATStageMode = True
    End Sub

    ''' <summary>Every controller setting, in the order of the serial link and the file.</summary>
    Function AllSettings() As Object()
        Return New Object() {lPATDefSpeedMin, lPATDefSpeedMax, iPATDefSpeedTime,
            lPATORGSpeedMin, lPATORGSpeedMax, iPATORGSpeedTime,
            lPATJOGSpeedMin, lPATJOGSpeedMax, iPATJOGSpeedTime,
            bPATStartPower, bPATAutoPower, bPATEMGStopMode, bPATExtJOG, bPATAutoCfgMode,
            iPATSIOSpeed, bPATSIOFlow, bPATJDialMode, iPATJDialPulse, iPATORGMode, lPATORGOffset,
            iPATLSMode(0), iPATLSMode(1), bPATDIRMode, iPATMotSplit, iPATMotRun, iPATMotStop,
            iPATMotTime, bPATStageMode}
    End Function

    ''' <summary>Raises a control's Click as a mouse click does (a check box toggles first).</summary>
    Sub Click(ByVal c As Control)
        Raise(c, "OnClick")
    End Sub

    ''' <summary>Types text into a box and leaves it; returns what the box then shows.</summary>
    Function Enter(ByVal box As TextBox, ByVal text As String) As String
        box.Text = text
        Raise(box, "OnLostFocus")
        Return box.Text
    End Function

    ''' <summary>Types text into a box and has it validated as leaving it does.</summary>
    Sub Validate(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Raise(box, "OnValidated")
    End Sub

    Private Sub Raise(ByVal c As Control, ByVal name As String)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs body; each modal window it opens gets the next answer in turn, and one beyond them is
    ''' closed. Returns the captions of the modal windows seen.
    ''' </summary>
    Function Modals(ByVal body As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New Dictionary(Of Form, Integer)
        Dim ticks As Integer
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                ticks += 1
                For Each d As Form In Application.OpenForms
                    ' A window still open a second after its answer counts as shown again.
                    If d.Modal AndAlso d.Visible AndAlso (Not handled.ContainsKey(d) OrElse ticks - handled(d) > 20) Then
                        handled(d) = ticks
                        seen.Add(d.Text)
                        ' Answered after the tick returns, so that a window this answer opens is seen too.
                        Dim answer = If(seen.Count <= answers.Length, answers(seen.Count - 1), Sub(w As Form) w.Close())
                        d.BeginInvoke(answer, d)
                        Exit For
                    End If
                Next
            End Sub
        t.Start()
        Try
            body()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Answers a file dialog with a path.</summary>
    Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(d)
                   For Each c As Control In d.Controls
                       Dim box = TryCast(c, ComboBox)
                       If box IsNot Nothing AndAlso box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = path
                   Next
                   Press("Save")(d)
                   Press("Open")(d)
               End Sub
    End Function

    ''' <summary>Answers a window with its button of that text.</summary>
    Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(d)
                   For Each c As Control In d.Controls
                       If TypeOf c Is Button AndAlso c.Text = text Then CType(c, Button).PerformClick() : Return
                   Next
               End Sub
    End Function

End Module

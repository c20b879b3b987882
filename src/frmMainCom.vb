Partial Public Class frmMain
    ' GSC-01 とのシリアル通信：コマンドも応答も CR LF で終わる１行

    Private Function OpenCom() As Boolean
        'シリアル通信のオープン
        Try
            ' The port settings are written on each call before Open, so options changed since the
            ' last connection are used here.
            SerialPort1.PortName = sSysComPort
            SerialPort1.BaudRate = 4800 * 2 ^ iPATSIOSpeed  '0:4800 1:9600 2:19200 3:38400
            If bPATSIOFlow Then
                SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
            Else
                SerialPort1.Handshake = System.IO.Ports.Handshake.None
            End If
            SerialPort1.DataBits = 8
            SerialPort1.Parity = System.IO.Ports.Parity.None
            SerialPort1.StopBits = System.IO.Ports.StopBits.One
            ' With NewLine set to CR LF, WriteLine in SendPAT appends CR LF and ReadLine returns
            ' the text before the next CR LF, which matches the one-line framing of every command
            ' and reply.
            SerialPort1.NewLine = vbCrLf
            ' ReadLine gives up after 1000 ms with a TimeoutException, which SendPAT turns into an
            ' empty reply, so a controller that never answers costs about one second per command.
            SerialPort1.ReadTimeout = 1000
            SerialPort1.Open()
        Catch ex As Exception
            ' The exception text is passed for both languages, so the message reads the same
            ' whatever the language mode.
            Call ComErrorMsg(ex.Message, ex.Message)
        End Try
        ' Success is read from the port state, not from whether an exception happened; after a
        ' failed Open it is False.
        Return SerialPort1.IsOpen
    End Function

    Private Sub QuitCom()
        'シリアル通信のクローズ
        If SerialPort1.IsOpen Then
            ' Guarded by IsOpen so this can be called even when no connection was made.
            SerialPort1.Close()
        End If
    End Sub

    Private Function ChkPATConnect() As Boolean
        '機種情報の確認 GSC01,シリアル番号(10文字),バージョン,リビジョン,ビルド
        Dim sData() As String = Split(SendPAT("?:V"), ",")
        ' A valid reply has exactly five comma fields, so UBound must be 4; for example
        ' "GSC01,STUB000001,1.00,001,261215" passes, while an empty reply from a timeout splits
        ' into one empty field and fails.
        If UBound(sData) = 4 AndAlso sData(0) = "GSC01" AndAlso Len(sData(1)) = 10 Then
            ' The shared fields are set only after every check has passed.
            sPATSerial = sData(1)
            sPATVer = sData(2)
            sPATRev = sData(3)
            sPATBuild = sData(4)
            Return True
        End If
        Call ComErrorMsg("GSC-01が応答しません。", "GSC-01 is not responding.")
        Return False
    End Function

    Private Function LoadPAT() As Boolean
        '設定値の読込み（FileModule と同じ順の 28 個の整数、フラグは 1/0）
        Dim sData() As String = Split(SendPAT("?:P"), ",")
        Dim lVal(27) As Long
        Dim i As Integer
        For i = 0 To 27
            ' OrElse stops before sData(i) is read when the field count is wrong, so a short reply
            ' fails at i = 0 instead of raising an index error; an empty reply gives UBound 0 and
            ' fails the same way.
            If UBound(sData) <> 27 OrElse Not Long.TryParse(sData(i), lVal(i)) Then
                Call ComErrorMsg("設定値を読み込めませんでした。", "Cannot load config data.")
                Return False
            End If
        Next i
        ' Nothing shared is touched until all 28 fields parse, so a bad reply leaves the previous
        ' settings in place.
        lPATDefSpeedMin = lVal(0)
        lPATDefSpeedMax = lVal(1)
        iPATDefSpeedTime = lVal(2)
        lPATORGSpeedMin = lVal(3)
        lPATORGSpeedMax = lVal(4)
        iPATORGSpeedTime = lVal(5)
        lPATJOGSpeedMin = lVal(6)
        lPATJOGSpeedMax = lVal(7)
        iPATJOGSpeedTime = lVal(8)
        ' Any nonzero field counts as on, not just 1.
        bPATStartPower = (lVal(9) <> 0)
        bPATAutoPower = (lVal(10) <> 0)
        bPATEMGStopMode = (lVal(11) <> 0)
        bPATExtJOG = (lVal(12) <> 0)
        bPATAutoCfgMode = (lVal(13) <> 0)
        iPATSIOSpeed = lVal(14)
        bPATSIOFlow = (lVal(15) <> 0)
        bPATJDialMode = (lVal(16) <> 0)
        iPATJDialPulse = lVal(17)
        iPATORGMode = lVal(18)
        lPATORGOffset = lVal(19)
        iPATLSMode(0) = lVal(20)
        iPATLSMode(1) = lVal(21)
        bPATDIRMode = (lVal(22) <> 0)
        iPATMotSplit = lVal(23)
        iPATMotRun = lVal(24)
        iPATMotStop = lVal(25)
        iPATMotTime = lVal(26)
        bPATStageMode = (lVal(27) <> 0)
        Return True
    End Function

    Private Function StorePAT() As Boolean
        '設定値の書込み（LoadPAT と同じ順）
        Dim vData() As Object = {lPATDefSpeedMin, lPATDefSpeedMax, iPATDefSpeedTime, _
            lPATORGSpeedMin, lPATORGSpeedMax, iPATORGSpeedTime, _
            lPATJOGSpeedMin, lPATJOGSpeedMax, iPATJOGSpeedTime, _
            bPATStartPower, bPATAutoPower, bPATEMGStopMode, bPATExtJOG, bPATAutoCfgMode, _
            iPATSIOSpeed, bPATSIOFlow, bPATJDialMode, iPATJDialPulse, iPATORGMode, lPATORGOffset, _
            iPATLSMode(0), iPATLSMode(1), bPATDIRMode, iPATMotSplit, iPATMotRun, iPATMotStop, _
            iPATMotTime, bPATStageMode}
        ' The array keeps the same 28 positions that LoadPAT reads back by index, so reordering
        ' either list breaks the round trip.
        Dim sData(27) As String
        Dim i As Integer
        For i = 0 To 27
            If TypeOf vData(i) Is Boolean Then
                ' Booleans go out as 1 or 0 because CStr on a Boolean would give "True" or
                ' "False"; every other value goes out as its decimal text.
                sData(i) = If(vData(i), "1", "0")
            Else
                sData(i) = CStr(vData(i))
            End If
        Next i
        ' Only the exact reply OK counts as success; an empty reply from a timeout, or any other
        ' text, leads to the error message.
        If SendPAT("P:" & Join(sData, ",")) = "OK" Then
            Return True
        End If
        Call ComErrorMsg("設定値を書き込めませんでした。", "Cannot store config data.")
        Return False
    End Function

    Private Function SendPAT(ByVal sCmd As String) As String
        'コマンドを送り応答１行を返す（応答なしは空文字）
        Try
            ' Bytes left from an earlier command or a late reply are dropped first, so the line
            ' read next belongs to this command.
            SerialPort1.DiscardInBuffer()
            SerialPort1.WriteLine(sCmd)
            Return SerialPort1.ReadLine()
        Catch ex As Exception
            ' Any failure, including the timeout and a closed port, becomes an empty string;
            ' callers reject it through their own format checks.
            Return ""
        End Try
    End Function

    Private Sub ComErrorMsg(ByVal sJpn As String, ByVal sEng As String)
        ' Any language mode other than Japanese gets the English text and title.
        If iLangMode = ENUM_LANG_JPN Then '日本語
            MsgBox(sJpn, MsgBoxStyle.Critical, "GSC-01通信")
        Else
            MsgBox(sEng, MsgBoxStyle.Critical, "GSC-01 LINK")
        End If
    End Sub

End Class

' Shows and edits controller settings that live in shared module-level variables (the bPAT, iPAT
' and lPAT values), and drives the serial connection and the settings files from the main form.
' SetMainForm copies those variables into the controls, and it runs again after every successful
' load from the device, load from a file or reset to defaults. Connecting runs OpenCom, then
' ChkPATConnect, then LoadPAT if bSysModeLoad is set, and passes one success flag through each
' step. A failed step, like an explicit disconnect, ends in PATDisconnect, which restores the idle
' look of the form and clears bPATValid. The file menu keeps the chosen path in sSysFileName for
' LoadPatFile, UpdatePatFile and CreatePatFile, and every outcome is reported through the numbered
' messages of DispStatusMsg.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: Main prepares the shared values before SetMainForm and the language
    ''' check read them, and the welcome message comes last so it uses the language already chosen.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
        '共通変数の初期化
        Call Main()
		
		'視覚の初期化
        Call SetMainForm()
		
		'英語モードか？
        If iLangMode = ENUM_LANG_ENG Then
            ' Japanese mode keeps the control texts as they are, apart from the tab title that
            ' SetMainForm sets itself.
            Call SetEnglishScreen()
        End If
		
        'ようこそメッセージ
        Call DispStatusMsg(0)
		
    End Sub


    ''' <summary>
    ''' Runs before the page changes, so cancelling leaves the current page in place; when bExtMode
    ''' is True every index passes.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        '拡張モードか？
        If Not bExtMode Then
            '拡張モードでないとき
            If e.TabPageIndex = 4 Then '拡張タブか
                ' Index 4 is TabPage4, the untitled page (TabPage5 sits at index 2). Reordering the
                ' tab pages changes which page is blocked.
                e.Cancel = True '拡張タブが選択されたときイベントキャンセル
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new dialog instance is created on each click, and ShowDialog blocks this handler until it
    ''' closes.
    ''' </summary>
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
		
		'   Form フォームをロードせずに About ダイアログ ボックスを表示します。
        Dim myAboutDialog As New frmAbout
		
		' Show 'を呼び出して frmAbout フォームをモーダル ダイアログ ボックスとして
		' ダイアログ ボックスを閉じるまでこのフォームを使用不可にします。
        myAboutDialog.ShowDialog()
		
    End Sub

    ''' <summary>
    ''' Shown modally; the menu item is disabled for as long as a connection is open (see
    ''' CmdConnect_Click and PATDisconnect), so these options can only change while no port is in
    ''' use.
    ''' </summary>
    Private Sub mnuToolsOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsOptions.Click
        Dim frmCOM_Open As New frmOptions
        frmCOM_Open.ShowDialog()
    End Sub


    ''' <summary>
    ''' Disposing the main form closes it straight away; no unsaved-settings check is made.
    ''' </summary>
    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        '終了処理
        Call Me.Dispose()
    End Sub

   
	'UPGRADE_NOTE: DispStatusMsg は Object として再宣言されました。 ヘルプをクリックしてください。
	Function DispStatusMsg(ByRef mode As Short) As Object
		
		' Codes used in this form: 0 welcome, 1 connected, 2 connected and loaded, 3 loaded from
		' device, 4 stored to device, 5 disconnected, 6 loaded from file, 7 written to file. Only
		' codes 0 to 7 have a message, and the return value is never set or read.
		Dim DispStr As String
		
		' Japanese text is chosen only when iLangMode equals ENUM_LANG_JPN; any other value, not
		' just English, gets the English text.
		Select Case mode
			Case 0
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01設定プログラムへようこそ"
				Else
					DispStr = "Welcome GSC-01 configuration."
				End If
			Case 1
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01が接続されました。"
				Else
					DispStr = "Connected GSC-01."
				End If
			Case 2
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01が接続され、設定値が読み込まれました。"
				Else
					DispStr = "Connected GSC-01,with load config data."
				End If
			Case 3
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01から設定値を読込みました。"
				Else
					DispStr = "Load complete config data from GSC-01."
				End If
			Case 4
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01に設定値を書込みました。"
				Else
					DispStr = "Store complete config data."
				End If
			Case 5
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "GSC-01が切断されました。"
				Else
					DispStr = "Disconnected GSC-01."
				End If
			Case 6
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "ファイルから設定値を読込みました。"
				Else
					DispStr = "Load complete config data from file."
				End If
			Case 7
				If iLangMode = ENUM_LANG_JPN Then '日本語
					DispStr = "ファイルに設定値を書込みました。"
				Else
					DispStr = "Store complete config data for file."
				End If
		End Select
		
		' The label holds just one message, so each call replaces the previous status.
		ToolStripStatusLabel1.Text = DispStr
		
	End Function
	
	
    ''' <summary>
    ''' Copies every shared setting into its control and never writes the variables back itself.
    ''' Setting ComFlowCheck here raises ComFlowCheck_CheckedChanged, which stores the same value
    ''' again.
    ''' </summary>
    Private Sub SetMainForm()
        'ステージモード
        If bPATStageMode Then
            StageMode_0.Checked = False
            StageMode_1.Checked = True
        Else
            StageMode_0.Checked = True
            StageMode_1.Checked = False
        End If

        'モータ方向
        If bPATDIRMode Then
            DirOption_0.Checked = False
            DirOption_1.Checked = True
        Else
            DirOption_0.Checked = True
            DirOption_1.Checked = False
        End If

        'ステップ分別モード
        If iPATMotSplit = 0 Then
            SplitOption_0.Checked = False
            SplitOption_1.Checked = True
        Else
            SplitOption_0.Checked = True
            SplitOption_1.Checked = False
        End If

        '原点検出モード
        Select Case iPATORGMode
            Case 0
                OrgModeOption_0.Checked = True
                OrgModeOption_1.Checked = False
                OrgOffsetText.Enabled = True
            Case 1
                OrgModeOption_0.Checked = False
                OrgModeOption_1.Checked = True
                OrgOffsetText.Enabled = False
        End Select
        '開始位置オフセット値
        OrgOffsetText.Text = Format(lPATORGOffset, "#######0")

        'モータ電流
        MotorInfo_0.Text = Format(iPATMotRun, "##0")
        MotorInfo_1.Text = Format(iPATMotStop, "##0")

        'JOG動作の有効化
        '１なら有効
        If bPATExtJOG Then
            JogCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            JogCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        'JOGの速度
        JogSpeedText.Text = Format(lPATJOGSpeedMax, "####0")

        '端点センサータイプ
        Dim i As Short
        ' Each pass sets the frame of its own index: 0 is LS(+), 1 is LS(-).
        For i = 0 To 1
            '外部が拡張時
            If iPATLSMode(i) = -1 Then
                ' -1 marks the sensor as handled by the extended setting, so the frame is locked
                ' and its first option is forced on; the same -1 is mirrored into ExtLSCheck
                ' further down.
                If i = 0 Then
                    LSFrame_0.Enabled = False
                    LSOption_0.Enabled = False
                    LSOption_1.Enabled = False
                    LSOption_0.Checked = True
                    LSOption_1.Checked = False
                Else
                    LSFrame_1.Enabled = False
                    LSOption_2.Enabled = False
                    LSOption_3.Enabled = False
                    LSOption_2.Checked = True
                    LSOption_3.Checked = False
                End If
            ElseIf i = 0 Then '通常モード
                LSFrame_0.Enabled = True
                LSOption_0.Enabled = True
                LSOption_1.Enabled = True
                If iPATLSMode(0) = 0 Then
                    LSOption_0.Checked = True
                    LSOption_1.Checked = False
                Else
                    LSOption_0.Checked = False
                    LSOption_1.Checked = True
                End If
            Else
                LSFrame_1.Enabled = True
                LSOption_2.Enabled = True
                LSOption_3.Enabled = True
                If iPATLSMode(1) = 0 Then
                    LSOption_2.Checked = True
                    LSOption_3.Checked = False
                Else
                    LSOption_2.Checked = False
                    LSOption_3.Checked = True
                End If
            End If
        Next

        'ボーレートモード
        If iPATSIOSpeed = 0 Then
            ' Each option is set on its own test, so a value outside 0 to 3 leaves all four
            ' unchecked.
            ComSpeedOption_0.Checked = True
        Else
            ComSpeedOption_0.Checked = False
        End If
        If iPATSIOSpeed = 1 Then
            ComSpeedOption_1.Checked = True
        Else
            ComSpeedOption_1.Checked = False
        End If
        If iPATSIOSpeed = 2 Then
            ComSpeedOption_2.Checked = True
        Else
            ComSpeedOption_2.Checked = False
        End If
        If iPATSIOSpeed = 3 Then
            ComSpeedOption_3.Checked = True
        Else
            ComSpeedOption_3.Checked = False
        End If

        'フロー制御
        If bPATSIOFlow Then
            ComFlowCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ComFlowCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        '緊急停止時にフリーにするか
        If bPATEMGStopMode Then
            ' The box is the inverse of the flag: bPATEMGStopMode True unchecks it, and False
            ' checks it.
            EmgPowerCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            EmgPowerCheck.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        'パワーON時にモーター励磁するか
        If bPATStartPower Then
            PowerUpCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            PowerUpCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        '自動パワーフリー機能
        If bPATAutoPower Then
            AutoPowerCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            AutoPowerCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        '拡張機能リミットセンサー設定
        If iPATLSMode(0) = -1 Then
            ExtLSCheck_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            ExtLSCheck_0.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        If iPATLSMode(1) = -1 Then
            ExtLSCheck_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            ExtLSCheck_1.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        '拡張JOGダイアル0:無効 1:有効
        If bPATJDialMode Then
            ExtJDialCheck.CheckState = System.Windows.Forms.CheckState.Checked
            ' The pulse box and its labels can be edited only while the dial is enabled.
            ExtJdialLabel_0.Enabled = True
            ExtJdialLabel_1.Enabled = True
            ExtJDialPulse.Enabled = True
        Else
            ExtJDialCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            ExtJdialLabel_0.Enabled = False
            ExtJdialLabel_1.Enabled = False
            ExtJDialPulse.Enabled = False
        End If
        ExtJDialPulse.Text = Format(iPATJDialPulse, "###0")

        'デフォルトドライブスピード
        DefSpeedText_0.Text = Format(lPATDefSpeedMin, "####0")
        DefSpeedText_1.Text = Format(lPATDefSpeedMax, "####0")
        DefSpeedText_2.Text = Format(iPATDefSpeedTime, "###0")

        '原点復帰スピード
        OrgSpeedText_0.Text = Format(lPATORGSpeedMin, "####0")
        OrgSpeedText_1.Text = Format(lPATORGSpeedMax, "####0")
        OrgSpeedText_2.Text = Format(iPATORGSpeedTime, "###0")

        'JOGスピード
        DefJOGSpeedText_0.Text = Format(lPATJOGSpeedMin, "####0")
        DefJOGSpeedText_1.Text = Format(lPATJOGSpeedMax, "####0")
        DefJOGSpeedText_2.Text = Format(iPATJOGSpeedTime, "###0")

        ''''''拡張パラメータ用の設定のため機能は使用していない
        '日本語
        If iLangMode = ENUM_LANG_JPN Then
            ' In English mode SetEnglishScreen gives this page its title instead.
            TabPage5.Text = "基本設定３"
        End If

    End Sub

    ''' <summary>
    ''' Relabels the form in English once, from the Load handler only; there is no way back to
    ''' Japanese at run time.
    ''' </summary>
    Private Sub SetEnglishScreen()
		
		'GSC-01操作域のタイトルの変更
		InfoFrame.Text = "GSC-01 OPERATION"
        infoLabel_0.Text = "Serial No."
		
		'接続ボタンタイトルの変更
		CmdConnect.Text = "CONNECT"
        CmdLoad.Text = "LOAD"
        CmdStore.Text = "STORE"
		
		'規定値に戻すボタンタイトルの変更
		CmdInit.Text = "INITIALIZED DEFAULT"
		
		'基本設定１頁のタイトルの変更
		TabControl1.TabPages.Item(0).Text = "BASIC 1/3"
		'基本設定２頁のタイトルの変更
		TabControl1.TabPages.Item(1).Text = "BASIC 2/3"
		'シリアル通信頁のタイトルの変更
		TabControl1.TabPages.Item(2).Text = "COM PORT"
		'拡張頁のタイトルの変更
		TabControl1.TabPages.Item(3).Text = "EXTEND "
		' Tab titles are set both by index and, further down, by page name; where two assignments
		' reach the same page the later one wins.
		TabControl1.TabPages.Item(4).Text = "BASIC 3/3"
		' Item(3) was set to "EXTEND " just above, so this blank title is the one that stays.
		TabControl1.TabPages.Item(3).Text = ""
		
		'基本設定１の設定
        RunFrame.Text = "BASIC CONDITION"
        StageMode_0.Text = "Translation stage"
        StageMode_1.Text = "Rotation stage"
        DirOption_0.Text = "Normal"
        DirOption_1.Text = "Reverse"
		SplitOption_0.Text = "Half step drive"
		SplitOption_1.Text = "Full step drive"
		OrgFrame.Text = "ORIGIN MODE"
		OrgModeOption_0.Text = "MINI SYSTEM"
		OrgModeOption_1.Text = "CENTER SYSTEM"
		OrgLabel_0.Text = "OFFSET of ORIGIN"
		MotorFrame.Text = "MOTOR CURRENT"
		MotorLabel_0.Text = "RUN CURRENT"
		MotorLabel_1.Text = "STOP CURRENT"
		' These captions match the current presets in MotorCmd_0 to MotorCmd_2: 350, 660 and 750
		' mA.
		MotorCmd_0.Text = "RUN CURRENT 350mA"
		MotorCmd_1.Text = "RUN CURRENT 660mA"
		MotorCmd_2.Text = "RUN CURRENT 750mA"
		MotorCmd_3.Text = "RUN CURRENT Manual"

        '基本設定２の設定
        JogFrame.Text = "JOG OPERATION"
        JogCheck.Text = "ENABLE JOG SW/SIGNAL"
        JogLabel_0.Text = "JOG SPEED"
        LSSetupFrame.Text = "LIMIT SENSOR SET UP"
        LSFrame_0.Text = "LS(+) CONDITION"
        LSFrame_1.Text = "LS(-) CONDITION"
        LSOption_0.Text = "Normal Close"
        LSOption_2.Text = "Normal Close"
        LSOption_1.Text = "Normal Open"
        LSOption_3.Text = "Normal Open"
        EmgStopFrame.Text = "EMG-STOP OPERATION"
        EmgPowerCheck.Text = "ENABLE MOTOR FREE"

        'シリアル通信の設定
        ComSpeedFrame.Text = "BAUD RATE"
        '接続フロー制御の表示
        ComFlowFrame.Text = "FLOW CONTROL"
        ComFlowCheck.Text = "ENABLE FLOW CONTROL"
		     
		'基本設定３
		
		'パワーオンモードタイトル表示変更
		PowerUpFrame.Text = "MOTOR EXCITATION SET UP"
		'パワーオンモード有効ラベル
		PowerUpCheck.Text = "EXCITATION AT START-UP"
		'自動パワーフリー機能表示
		AutoPowerCheck.Text = "AUTOMATIC MOTOR LOCK"
		
		
		'元ページ
		'リミットセンサー拡張表示名称の変更
		ExtLSFrame.Text = "EXTENDED LIMIT SENSOR SET UP"
		'リミットセンサー（＋）拡張モード確認
		ExtLSCheck_0.Text = "ENABLE LS(+)"
		'リミットセンサー（－）拡張モード確認
		ExtLSCheck_1.Text = "ENABLE LS(-)"
		
		'拡張ページ
		'拡張JOGダイアルON/OFF確認
		JDialFrame.Text = "OPTION Extend JOG Dial"
		ExtJDialCheck.Text = "Enable JOG Dial"
		ExtJdialLabel_0.Text = "execute pulse"
		ExtJdialLabel_1.Text = "PULSE"
		
		'デフォルト設定項目の各ラベル
		DefSpeedFrame.Text = "DEFAULT SPEED"
		DefSpeedLabel_0.Text = "MINIMUN FREQUENCY RATE (S)"
		DefSpeedLabel_1.Text = "MAXIMUN FREQUENCY RATE (F)"
		DefSpeedLabel_2.Text = "ACCELERATION TIME"
		
		'ORG設定項目の各ラベル
		DefORGSpeedFrame.Text = "ORG SPEED"
		OrgSpeedLabel_0.Text = "MINIMUN FREQUENCY RATE (S)"
		OrgSpeedLabel_1.Text = "MAXIMUN FREQUENCY RATE (F)"
		OrgSpeedLabel_2.Text = "ACCELERATION TIME"
		
		'JOG設定項目の各ラベル
		DefJOGSpeedFrame.Text = "JOG SPEED"
		DefJOGSpeedLabel_0.Text = "MINIMUN FREQUENCY RATE (S)"
		DefJOGSpeedLabel_1.Text = "MAXIMUN FREQUENCY RATE (F)"
		DefJOGSpeedLabel_2.Text = "ACCELERATION TIME"
		
		
		'メニューバーの表示
		'File
		mnuFile.Text = "File(&F)"
		' The ampersand marks the access key, so "&Open" is reached with Alt and O.
		mnuFileOpen.Text = "&Open"
		mnuFileClose.Text = "&Close"
		mnuFileSave.Text = "&Save"
		mnuFileSaveAs.Text = "Save &As"
		mnuFileExit.Text = "E&xit"
		'Tools
		mnuTools.Text = "Tools(&T)"
		mnuToolsOptions.Text = "&Options"
		'Help
		mnuHelp.Text = "Help(&H)"
		mnuHelpAbout.Text = "&About Version"
		
		'シリアル通信頁のタイトルの変更
		TabPage3.Text = "COM PORT"
		'拡張頁のタイトルの変更
		TabPage5.Text = "BASIC 3/3"
		TabPage4.Text = ""
		
		
	End Sub


    ''' <summary>
    ''' One button both connects and disconnects; ret carries success from step to step, so a
    ''' failure at any step skips the rest and ends in PATDisconnect.
    ''' </summary>
    Private Sub CmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConnect.Click
        Dim ret As Boolean
        '接続・切断処理
        '接続中？
        ' The branch is chosen by bPATValid, not by the port.
        If Not bPATValid Then '非接続中
            'シリアル通信のオープン
            ret = OpenCom()
            '接続
            If ret = True Then
                '接続チェック
                ret = ChkPATConnect()
                ' The device details and the lock on the Options menu are applied as soon as the
                ' check passes, before LoadPAT runs; if LoadPAT then fails, PATDisconnect resets
                ' both.
                If ret = True Then
                    '成功
                    infoLabel_3.Text = sPATSerial
                    infoLabel_4.Text = sPATVer
                    infoLabel_5.Text = sPATRev
                    infoLabel_7.Text = sPATBuild
                    mnuToolsOptions.Enabled = False
                End If
            End If
            ' LoadPAT runs only when bSysModeLoad is set and the port and the check have both
            ' succeeded; the controls are refreshed only when it returns True.
            If bSysModeLoad And ret = True Then
                'パット機種情報データの取込
                ret = LoadPAT()

                If ret = True Then
                    '視覚の更新
                    Call SetMainForm()
                End If
            End If
            ' The form is marked connected only after every step has succeeded, so the next click
            ' of the same button takes the disconnect branch.
            If ret = True Then
                PictureBox1.BackColor = System.Drawing.Color.Lime
                If iLangMode = ENUM_LANG_ENG Then
                    CmdConnect.Text = "DISCONNECT"
                Else
                    CmdConnect.Text = "切断"
                End If
                CmdLoad.Enabled = True
                CmdStore.Enabled = True
                bPATValid = True
                ' Message 2 also reports the config load, and message 1 reports the connection
                ' alone.
                If bSysModeLoad Then
                    Call DispStatusMsg(2)
                Else
                    Call DispStatusMsg(1)
                End If
            Else
                'シリアル通信のクローズ
                Call PATDisconnect()
            End If
        Else
            'パットとの接続をクローズする
            Call PATDisconnect()
        End If

    End Sub

    ''' <summary>
    ''' Shared teardown for an explicit disconnect and for any failed connect, load or store. It
    ''' closes the port, puts placeholders in the info labels, turns the indicator red, disables
    ''' Load and Store, re-enables Options and shows message 5 even after a failed connect.
    ''' bPATValid is cleared last.
    ''' </summary>
    Private Sub PATDisconnect()

        'シリアル通信のクローズ
        Call QuitCom()
        infoLabel_3.Text = "xxxxxxxxxx"
        infoLabel_4.Text = "x.xx"
        infoLabel_5.Text = "xxx"
        infoLabel_7.Text = "xxxxxx"
        PictureBox1.BackColor = System.Drawing.Color.Red
        If iLangMode = ENUM_LANG_ENG Then
            CmdConnect.Text = "CONNECT"
        Else
            CmdConnect.Text = "接続"
        End If
        CmdLoad.Enabled = False
        CmdStore.Enabled = False
        mnuToolsOptions.Enabled = True
        Call DispStatusMsg(5)
        bPATValid = False

    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

    End Sub

	'UPGRADE_NOTE: IntHandlerCom は Object として再宣言されました。 ヘルプをクリックしてください。
	Function IntHandlerCom() As Object
		
		' Reads all text buffered on SerialPort1 and scans it one character at a time, tracking
		' only the fStartFS flag. Each CR toggles the flag, so CR, CR leaves it False again. LF
		' clears it when it is already False, and space and backspace change nothing.
		Dim vRxData As String
		Dim i As Short
		Dim chrData As String
		Dim fStartFS As Boolean
		'シリアル通信（パット側の返答）を受信処理する
		
		
		Try
			'受信文字列の取得
			vRxData = SerialPort1.ReadExisting()
			fStartFS = False
			' Mid counts from 1, so i runs from 1 to the length; an empty read skips the loop.
			For i = 1 To Len(vRxData)
				chrData = Mid(vRxData, i, 1)
				Select Case Asc(chrData)
					Case &HD
						'改行チェック(不使用だが一応実装しておく)
						If fStartFS = False Then
							'開始
							fStartFS = True
						Else
							'終了チェック
							fStartFS = False
						End If
					Case &HA
						If fStartFS Then
							'ASC10(0x0A)が・・・？
						Else
							'開始チェック
							fStartFS = False
						End If
						
					Case &H20
						'スペースはコマンドの区切り
					Case &H8
						'バックスペース
					Case Else
				End Select
			Next 
		Catch ex As Exception
			' Any exception from the read or the scan is shown in a critical message box and not
			' passed on.
			MsgBox(ex.ToString(), MsgBoxStyle.Critical)
		End Try
		
	End Function
	
	Private Sub CmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLoad.Click
		'データの読込み
		Dim bRet As Boolean

        'PAT基本情報データの取込
        bRet = LoadPAT()

        ' A failed load is treated as a lost link, so the connection is torn down.
        If bRet = True Then
            Call SetMainForm()
            Call DispStatusMsg(3)
        Else
            Call PATDisconnect()
        End If
		
	End Sub
	
	''' <summary>
	''' Only the shared values and the controls are reset; nothing is sent to the device or written
	''' to a file until Store or Save.
	''' </summary>
	Private Sub CmdInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInit.Click
		'パラメータの初期化
		Call InitPATConfig()
		'保持データの再表示
		Call SetMainForm()
	End Sub
	
	Private Sub CmdStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStore.Click
		'データの書き込み
		Dim bMsgRet As Boolean
		Dim iMsgRet As Integer
        Dim bRet As Boolean

        ' A confirmation is asked only when bSysModeWrCheck is set; otherwise the write goes ahead
        ' at once.
        If bSysModeWrCheck Then
            If iLangMode = ENUM_LANG_JPN Then '日本語
                iMsgRet = MsgBox("設定値をGSCに書込みますか？", MsgBoxStyle.YesNo, "GSC-01通信")
            Else '英語
                iMsgRet = MsgBox("Store Config data ?", MsgBoxStyle.YesNo, "GSC-01 LINK")
            End If
            If iMsgRet = MsgBoxResult.Yes Then  '押下されたボタンを返す
                bMsgRet = True
            Else
                bMsgRet = False
            End If
        Else
            bMsgRet = True '書き込み確認のチェックなし
        End If

        If bMsgRet = True Then
            '書込み
            bRet = StorePAT()
            If bRet = True Then
                Call DispStatusMsg(4)
            End If
        Else
            bRet = True '書き込み中止のボタン押下時は通常終了する
        End If
        '書き込み失敗は切断する
        If bRet = False Then
            Call PATDisconnect()
        End If

    End Sub
	
	''' <summary>
	''' Preset: the stop current is half the run current, 350 giving 175. If iPATMotRun is already
	''' 350, nothing changes, not even iPATMotStop.
	''' </summary>
	Private Sub MotorCmd_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotorCmd_0.Click
		'モータ電流設定
		'電流値350mA
		Dim bFlag As Boolean
		
		bFlag = False
        If iPATMotRun <> 350 Then
            iPATMotRun = 350 'モータ動作時電流
			iPATMotStop = 175 'モータ停止時電流
			bFlag = True
		End If
		
		If bFlag Then
			'データ保持メンバの値が変わる時は
			'保持データの再表示
			MotorInfo_0.Text = Format(iPATMotRun, "##0")
			MotorInfo_1.Text = Format(iPATMotStop, "##0")
		End If
		
	End Sub
	
	''' <summary>
	''' Same pattern as MotorCmd_0_Click: 660 run gives 330 stop, applied only when the run current
	''' differs.
	''' </summary>
	Private Sub MotorCmd_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotorCmd_1.Click
		'モータ電流設定
		'電流値660mA
		Dim bFlag As Boolean
		
		bFlag = False
        If iPATMotRun <> 660 Then
            iPATMotRun = 660 'モータ動作時電流
			iPATMotStop = 330 'モータ停止時電流
			bFlag = True
		End If
		
		If bFlag Then
			'データ保持メンバの値が変わる時は
			'保持データの再表示
			MotorInfo_0.Text = Format(iPATMotRun, "##0")
			MotorInfo_1.Text = Format(iPATMotStop, "##0")
		End If
		
	End Sub
	
	''' <summary>
	''' Same pattern again: 750 run gives 375 stop.
	''' </summary>
	Private Sub MotorCmd_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotorCmd_2.Click
		'モータ電流設定
		'電流値750mA
		Dim bFlag As Boolean
		
		bFlag = False
        If iPATMotRun <> 750 Then
            iPATMotRun = 750 'モータ動作時電流
			iPATMotStop = 375 'モータ停止時電流
			bFlag = True
		End If
		
		If bFlag Then
			'データ保持メンバの値が変わる時は
			'保持データの再表示
			MotorInfo_0.Text = Format(iPATMotRun, "##0")
			MotorInfo_1.Text = Format(iPATMotStop, "##0")
		End If
	End Sub
	

    ''' <summary>
    ''' Cancel or an empty name leaves sSysFileName unchanged; only a chosen path is stored for
    ''' LoadPatFile to use.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        Dim bRetMsg As Boolean


        If iLangMode = ENUM_LANG_JPN Then
            With OpenFileDialog1

                .Title = "開く"
                .Filter = "GSC設定ファイル名 (*.GSC)|*.GSC" '表示される種類, フィルタを指定
                .FileName = "" 'デフォルトのファイル名
                'ダイアログを表示する
                If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                'Cancelボタンがクリックされたとき、何もしない。
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                sSysFileName = .FileName
            End With
        Else
            With OpenFileDialog1

                .Title = "OPEN"
                .Filter = "GSC config file (*.GSC)|*.GSC" '表示される種類, フィルタを指定
                .FileName = "" 'デフォルトのファイル名
                'ダイアログを表示する
                If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                'Cancelボタンがクリックされたとき、何もしない。
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                sSysFileName = .FileName
            End With
        End If

        'パラメータファイルのロード
        bRetMsg = LoadPatFile()
        If bRetMsg = True Then
            '視覚の再設定
            Call SetMainForm()
            mnuFileClose.Enabled = True
            mnuFileSave.Enabled = True
            Call DispStatusMsg(6)
        Else
            ' A file that failed to load is not kept as the current file, so Save cannot write to it.
            Call mnuFileClose_Click(sender, e)
        End If

    End Sub

	
    ''' <summary>
    ''' Forgets the current file and disables Close and Save; the values on screen and in the shared
    ''' variables are kept.
    ''' </summary>
    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        sSysFileName = ""
        mnuFileClose.Enabled = False
        mnuFileSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Save is enabled only after a successful Open or Save As, and it writes to sSysFileName. A
    ''' failure shows no message and changes no state.
    ''' </summary>
    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        Dim bRetMsg As Boolean

        bRetMsg = UpdatePatFile()
        If bRetMsg = True Then
            Call DispStatusMsg(7)
        End If


    End Sub

    Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
        Dim bRetMsg As Boolean

        ' Cleared before the dialog opens, so cancelling leaves sSysFileName empty rather than
        ' restoring the previous path.
        sSysFileName = "" 'ファイル名クリア

        If iLangMode = ENUM_LANG_JPN Then
            '新規作成
            With SaveFileDialog1
                .Title = "新規作成"
                .Filter = "GSC設定ファイル名 (*.GSC)|*.GSC" '表示される種類, フィルタを指定
                .FileName = "" 'デフォルトのファイル名
                'ダイアログを表示する
                If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                'Cancelボタンがクリックされたとき、何もしない。
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                sSysFileName = .FileName
            End With
        Else
            '新規作成
            With SaveFileDialog1
                .Title = "CREATE"
                .Filter = "GSC config file (*.GSC)|*.GSC" '表示される種類, フィルタを指定
                .FileName = "" 'デフォルトのファイル名
                'ダイアログを表示する
                If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                'Cancelボタンがクリックされたとき、何もしない。
                If Len(.FileName) = 0 Then
                    Exit Sub
                End If
                sSysFileName = .FileName
            End With
        End If

        ' Success makes the new path current for later Save clicks and reports it with the same
        ' message as a normal save.
        bRetMsg = CreatePatFile()
        If bRetMsg = True Then
            mnuFileClose.Enabled = True
            mnuFileSave.Enabled = True
            Call DispStatusMsg(7)
        End If

    End Sub



    ''' <summary>
    ''' Also raised when SetMainForm sets CheckState, which stores back the value that was just
    ''' shown.
    ''' </summary>
    Private Sub ComFlowCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComFlowCheck.CheckedChanged

        'フロー制御設定のチェック
        If ComFlowCheck.Checked = False Then
            bPATSIOFlow = False '0:任意
        Else
            bPATSIOFlow = True '1:必須
        End If

    End Sub

    ''' <summary>
    ''' SetMainForm maps code 0 back to ComSpeedOption_0.
    ''' </summary>
    Private Sub ComSpeedOption_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSpeedOption_0.Click

        iPATSIOSpeed = 0

    End Sub

    ''' <summary>
    ''' Code 1 is shown as ComSpeedOption_1 by SetMainForm.
    ''' </summary>
    Private Sub ComSpeedOption_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSpeedOption_1.Click

        iPATSIOSpeed = 1

    End Sub
End Class

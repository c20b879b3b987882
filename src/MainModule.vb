''' <summary>
''' Holds the state shared across the program: the UI language, system options, connection details
''' and the controller's configuration values. Main picks the language, sets the option defaults and
''' sizes the arrays in the file buffers rHeader, rPATCfg and rStageCfg. It then calls
''' InitPATConfig, so the settings start from defaults. InitPATConfig can also be called alone to
''' reset the settings, but it does not update any control.
''' </summary>
Module MainModule
    '言語モード
    Public Const ENUM_LANG_JPN As Integer = 0
    Public Const ENUM_LANG_ENG As Integer = 1
    ''' <summary>
    ''' Holds ENUM_LANG_JPN or ENUM_LANG_ENG and is set only by Main.
    ''' </summary>
    Public iLangMode As Integer

    'システム設定
    Public bExtMode As Boolean              ' 拡張モード（拡張タブの使用）
    Public bSysModeLoad As Boolean          ' 接続時に設定値を読み込む
    Public bSysModeWrCheck As Boolean       ' 書込み前に確認する
    Public sSysFileName As String = ""      ' 設定ファイル名
    Public sSysComPort As String = "COM1"   ' 通信ポート名

    'GSC-01情報
    Public bPATValid As Boolean             ' 接続中
    Public sPATSerial As String = ""
    Public sPATVer As String = ""
    Public sPATRev As String = ""
    Public sPATBuild As String = ""

    'GSC-01設定値
    Public lPATDefSpeedMin As Long
    Public lPATDefSpeedMax As Long
    Public iPATDefSpeedTime As Integer
    Public lPATORGSpeedMin As Long
    Public lPATORGSpeedMax As Long
    Public iPATORGSpeedTime As Integer
    Public lPATJOGSpeedMin As Long
    Public lPATJOGSpeedMax As Long
    Public iPATJOGSpeedTime As Integer
    Public bPATStartPower As Boolean
    Public bPATAutoPower As Boolean
    Public bPATEMGStopMode As Boolean
    Public bPATExtJOG As Boolean
    Public bPATAutoCfgMode As Boolean
    Public iPATSIOSpeed As Integer          ' 0:4800 1:9600 2:19200 3:38400
    Public bPATSIOFlow As Boolean
    Public bPATJDialMode As Boolean
    Public iPATJDialPulse As Integer
    Public iPATORGMode As Integer
    Public lPATORGOffset As Long
    Public iPATLSMode(1) As Integer         ' LS(+)/LS(-) 0:Normal Close 1:Normal Open -1:無効
    Public bPATDIRMode As Boolean
    Public iPATMotSplit As Integer          ' 0:Full 1:Half
    Public iPATMotRun As Integer
    Public iPATMotStop As Integer
    Public iPATMotTime As Integer
    Public bPATStageMode As Boolean         ' False:直動 True:回転

    Public Sub Main()
        '言語の判定
        If System.Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "ja" Then
            iLangMode = ENUM_LANG_JPN
        Else
            iLangMode = ENUM_LANG_ENG
        End If

        bSysModeLoad = True
        bSysModeWrCheck = True
        bExtMode = False

        'ファイルバッファの確保
        ReDim rHeader.sIDMsg(5)
        ReDim rHeader.sPATSerial(9)
        ReDim rHeader.sComment(63)
        ReDim rHeader.cRSV(26)
        ReDim rPATCfg.cRSV(47)
        ReDim rStageCfg.iLSMode(1)
        ReDim rStageCfg.cRSV(9)

        Call InitPATConfig()
    End Sub

    ''' <summary>
    ''' Writes a default into every setting field declared above and changes no control, so callers
    ''' must redisplay afterwards.
    ''' </summary>
    Public Sub InitPATConfig()
        'デフォルトスピード
        lPATDefSpeedMin = 500
        lPATDefSpeedMax = 5000
        iPATDefSpeedTime = 200
        '原点復帰スピード
        lPATORGSpeedMin = 500
        lPATORGSpeedMax = 5000
        iPATORGSpeedTime = 200
        'JOGスピード
        lPATJOGSpeedMin = 500
        ' Min and max are equal and the time is zero, so jog starts at one fixed speed of 500.
        lPATJOGSpeedMax = 500
        iPATJOGSpeedTime = 0

        iPATORGMode = 0
        lPATORGOffset = 0
        iPATLSMode(0) = 0
        iPATLSMode(1) = 0
        bPATDIRMode = False
        iPATMotSplit = 1
        ' The stop current is half the run current: 350 gives 175.
        iPATMotRun = 350
        iPATMotStop = 175
        iPATMotTime = 0

        bPATExtJOG = True
        bPATEMGStopMode = True
        bPATStartPower = False
        bPATAutoPower = False
        bPATAutoCfgMode = False
        bPATJDialMode = False
        iPATJDialPulse = 1
        ' 1 selects 9600 under the mapping on iPATSIOSpeed.
        iPATSIOSpeed = 1
        bPATSIOFlow = True
        bPATStageMode = False
    End Sub
End Module

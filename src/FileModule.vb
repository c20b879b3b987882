''' <summary>
''' Saves and loads the controller settings as a 256-byte binary file at sSysFileName, made of a
''' 128-byte header, a 96-byte PAT block and a 32-byte stage block, in that order. CreatePatFile and
''' UpdatePatFile first call StoreParam to copy the program's global setting variables into the
''' three public structures. They then write those structures field by field. LoadPatFile reads the
''' same byte positions back, checks the ID text and copies the values out to the globals. The
''' structures are shared module state, so UpdatePatFile writes back whatever header a previous
''' create or load left in rHeader, including the creation date; all three functions run under On
''' Error Resume Next and report failure through their Boolean result.
''' </summary>
Module FileModule
    ''' <summary>
    ''' Byte lengths of the blocks. LoadPatFile adds them to 1 to get 1-based start positions, so
    ''' the PAT block starts at 1 + 128 = 129 and the stage block at 1 + 128 + 96 = 225.
    ''' </summary>
    Const HeaderLen As Integer = 128
    Const PATCfgLen As Integer = 96
    Const StageCfgLen As Integer = 32

    'ファイルヘッダー
    Public Structure PATFileHeader
        ''' <summary>
        ''' These byte arrays are indexed directly, and FilePut and FileGet move their whole length,
        ''' so each must be allocated with the size in its comment. Header positions: ID 1-6, pad
        ''' byte 7, the Dates at 8 and 16 (8 bytes each), the versions at 24 and 26, serial at 28,
        ''' comment at 38, reserve at 102 through 128. A different array size shifts every later
        ''' field away from the positions LoadPatFile reads.
        ''' </summary>
        Dim sIDMsg As Byte()        ' 6 Byte ID Message
        Dim dCreateDate As Date     ' (8Byte)
        Dim dUpDate As Date         ' (8Byte)
        Dim iVerMaj As Int16        ' (2Byte)
        Dim iVerMin As Int16        ' (2Byte)
        Dim sPATSerial As Byte()    ' 10 Byte PATS/N
        Dim sComment As Byte()      ' 64Byte 半角　補足コメント
        Dim cRSV As Byte()          ' 27byte 予備
        ' 128 Byte
    End Structure
    ''' <summary>
    ''' Module-wide buffer. CreatePatFile fills it from scratch, LoadPatFile overwrites it from
    ''' disk, and UpdatePatFile writes it back after refreshing only the update time, the version
    ''' and, when bPATValid, the serial.
    ''' </summary>
    Public rHeader As PATFileHeader

    'PAT設定
    Public Structure PATFileConfig
        ''' <summary>
        ''' Written in declaration order: three groups of two Integers and an Int16 (10 bytes each,
        ''' 30 in all), then five 2-byte flags, serial speed, two flags and dial pulse (18 more, 48
        ''' total), then the 48-byte reserve, giving 96.
        ''' </summary>
        Dim lPATDefSpeedMin As Integer          ' デフォルト時の速度下限 4byte
        Dim lPATDefSpeedMax As Integer          ' デフォルト時の速度上限 4byte
        Dim iPATDefSpeedTime As Int16           ' 立ち上がり時間 2byte
        Dim lPATORGSpeedMin As Integer          ' 原点復帰時の速度下限 4byte
        Dim lPATORGSpeedMax As Integer          ' 原点復帰時の速度上限 4byte
        Dim iPATORGSpeedTime As Int16           ' 立ち上がり時間 2byte
        Dim lPATJOGSpeedMin As Integer          ' JOG動作時の速度下限 4byte
        Dim lPATJOGSpeedMax As Integer          ' JOG動作時の速度上限 4byte
        Dim iPATJOGSpeedTime As Int16           ' 立ち上がり時間 2byte
        ''' <summary>
        ''' Booleans are put through CShort, so each takes 2 bytes holding -1 for True or 0 for
        ''' False. FileGet reads a Boolean from 2 bytes, so the reader stays aligned.
        ''' </summary>
        Dim bPATStartPower As Boolean           ' 起動時の電流供給状態 2byte
        Dim bPATAutoPower As Boolean            ' 動作後の電流供給 2byte
        Dim bPATEMGStopMode As Boolean          ' EMG-Stop機能状態 2byte
        Dim bPATExtJOGMode As Boolean           ' 拡張JOG機能 2byte
        Dim bPATAutoCfgMode As Boolean          ' 自動設定機能 2byte
        Dim iSIOSpeed As Int16                  ' シリアル速度 2byte
        Dim bSIOFlow As Boolean                 ' シリアルフロー 2byte
        Dim bPATJDialMode As Boolean            ' PAT側フォイルダイアル機能 2byte
        Dim iPATJDialPulse As Int16             ' PAT側フォイルダイアルパルス 2byte
        Dim cRSV As Byte()                      ' 48byte 予備
        ' 96 Byte
    End Structure
    ''' <summary>
    ''' Shared buffer filled by StoreParam before writing and by LoadPatFile when reading.
    ''' </summary>
    Public rPATCfg As PATFileConfig

    'Stage設定
    Public Structure StageConfig
        ''' <summary>
        ''' Stage block from position 225: ORG mode at 225, offset 227, the two LS modes 231 and
        ''' 233, direction 235, split 237, run and stop currents 239 and 241, change time 243, stage
        ''' mode 245, reserve 247 to 256.
        ''' </summary>
        Dim iORGMode As Int16 'ORGモード 0:LEFT/1:RIRT/2:PAT 2byte
        Dim lORGOffset As Integer '原点位置オフセット 4byte
        ''' <summary>
        ''' Must hold exactly two elements. StoreParam and LoadPatFile use indexes 0 and 1, while
        ''' the writers put the whole array, so any extra element would push later fields past their
        ''' load positions.
        ''' </summary>
        Dim iLSMode() As Int16 'X/Y軸のLSモード 2byte x 2軸
        Dim bDirMode As Boolean 'X/Y軸表示用方向モード, True時LeftがPlus
        Dim iSplitMode As Int16 'モータの分割モード 2byte
        Dim iRunCurrent As Int16 'モータの動作時の電流値 2byte
        Dim iStopCurrent As Int16 'モータの停止時の電流値 2byte
        Dim iChgTime As Int16 'モータ電流切替え時間 2byte
        ''' <summary>
        ''' Put as a Boolean directly rather than through CShort, but it still occupies 2 bytes, so
        ''' the 245 position holds.
        ''' </summary>
        Dim bStageMode As Boolean ' 2byte
        Dim cRSV As Byte()      '10Byte
        ' 32Byte
    End Structure
    Public rStageCfg As StageConfig

    ''' <summary>
    ''' Builds a new header with the ID, both dates set to now, version 1.0, the serial, a blank
    ''' comment and zeroed reserves. It asks before replacing an existing file, then writes all
    ''' three blocks. Returns False when the user declines or when the open or any block write
    ''' raises an error.
    ''' </summary>
    Public Function CreatePatFile() As Boolean
        'ファイル全体をPATFileクラスに書き込み
        'エラーの場合Falseを返す
        On Error Resume Next
        'エラーチェック用
        Dim myfile As Integer
        Dim bRet As Boolean
        Dim i As Integer
        Dim st As String
        Dim lLen As Long

        ' Copied one character per byte. LoadPatFile compares only the first five bytes against
        ' this same text.
        st = "GSC01"
        For i = 0 To 5
            rHeader.sIDMsg(i) = CByte(Asc(Mid(st, i + 1, 1)))
        Next i

        '作成日時設定
        rHeader.dCreateDate = Now
        rHeader.dUpDate = Now
        rHeader.iVerMaj = 1 'ver1を認識
        rHeader.iVerMin = 0

        'シリアルデータをコピー
        If bPATValid Then
            ' Each of the 10 serial bytes takes the character at position i + 1, so the serial
            ' needs at least 10 characters. When bPATValid is False, ten zero characters are
            ' stored instead.
            st = sPATSerial
        Else
            st = "0000000000"
        End If
        For i = 0 To 9
            rHeader.sPATSerial(i) = CByte(Asc(Mid(st, i + 1, 1)))
        Next i

        For i = 0 To 63
            ' The comment area is filled with 64 spaces, not zero bytes.
            rHeader.sComment(i) = CByte(Asc(" "))
        Next i
        '予備もクリア
        For i = 0 To 26
            rHeader.cRSV(i) = 0
        Next i

        For i = 0 To 47
            rPATCfg.cRSV(i) = 0
        Next i
        For i = 0 To 9
            rStageCfg.cRSV(i) = 0
        Next i
        '変数をバッファクラスにコピー
        Call StoreParam()

        'ファイルオープン
        myfile = FreeFile()
        ' bRet is the go-ahead flag: it turns False when the user declines or any step
        ' fails, later steps are then skipped, and its final value is returned.
        bRet = True
        ' Starts the file stage with no pending error, so the Err.Number checks below reflect only
        ' the file operations.
        Err.Clear()
        ' FileLen serves as an existence test. An error means there is no file to overwrite, so
        ' the error is cleared and writing goes ahead with no prompt.
        lLen = FileLen(sSysFileName)
        If Err.Number <> 0 Then
            Err.Clear()
        Else
            '上書き確認
            If iLangMode = ENUM_LANG_JPN Then
                If MsgBox("設定ファイルが既に存在します。上書きしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "GSC-01設定ファイル書込") = MsgBoxResult.No Then
                    bRet = False
                End If
            Else
                If MsgBox("Already config file. Over write ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Store GSC-01 config file") = MsgBoxResult.No Then
                    bRet = False
                End If
            End If
        End If

        If bRet Then
            FileOpen(myfile, sSysFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        'ヘッダー
        If bRet Then
            Dim cPad As Byte
            cPad = 0
            ' Record number 1 puts the ID at the start of the file. Each later FilePut without a
            ' position continues where the previous one stopped, which is what produces the fixed
            ' offsets.
            FilePut(myfile, rHeader.sIDMsg, 1)
            ' A single zero byte follows the ID; LoadPatFile reads it into cPad and discards it.
            FilePut(myfile, cPad)
            FilePut(myfile, rHeader.dCreateDate)
            FilePut(myfile, rHeader.dUpDate)
            FilePut(myfile, rHeader.iVerMaj)
            FilePut(myfile, rHeader.iVerMin)
            FilePut(myfile, rHeader.sPATSerial)
            FilePut(myfile, rHeader.sComment)
            FilePut(myfile, rHeader.cRSV)
            ' Err.Number is checked once per block, so a failure in any put of the block marks the
            ' write failed and skips the remaining blocks.
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        'PAT ac
        If bRet Then
            FilePut(myfile, rPATCfg.lPATDefSpeedMin)
            FilePut(myfile, rPATCfg.lPATDefSpeedMax)
            FilePut(myfile, rPATCfg.iPATDefSpeedTime)
            FilePut(myfile, rPATCfg.lPATORGSpeedMin)
            FilePut(myfile, rPATCfg.lPATORGSpeedMax)
            FilePut(myfile, rPATCfg.iPATORGSpeedTime)
            FilePut(myfile, rPATCfg.lPATJOGSpeedMin)
            FilePut(myfile, rPATCfg.lPATJOGSpeedMax)
            FilePut(myfile, rPATCfg.iPATJOGSpeedTime)
            FilePut(myfile, CShort(rPATCfg.bPATStartPower))
            FilePut(myfile, CShort(rPATCfg.bPATAutoPower))
            FilePut(myfile, CShort(rPATCfg.bPATEMGStopMode))
            FilePut(myfile, CShort(rPATCfg.bPATExtJOGMode))
            FilePut(myfile, CShort(rPATCfg.bPATAutoCfgMode))
            FilePut(myfile, rPATCfg.iSIOSpeed)
            FilePut(myfile, CShort(rPATCfg.bSIOFlow))
            FilePut(myfile, CShort(rPATCfg.bPATJDialMode))
            FilePut(myfile, rPATCfg.iPATJDialPulse)
            FilePut(myfile, rPATCfg.cRSV)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        If bRet Then
            FilePut(myfile, rStageCfg.iORGMode)
            FilePut(myfile, rStageCfg.lORGOffset)
            ' The array is put as plain data with no length prefix: two Int16 values at 231 and
            ' 233.
            FilePut(myfile, rStageCfg.iLSMode)
            FilePut(myfile, CShort(rStageCfg.bDirMode))
            FilePut(myfile, rStageCfg.iSplitMode)
            FilePut(myfile, rStageCfg.iRunCurrent)
            FilePut(myfile, rStageCfg.iStopCurrent)
            FilePut(myfile, rStageCfg.iChgTime)
            FilePut(myfile, rStageCfg.bStageMode)

            FilePut(myfile, rStageCfg.cRSV)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        ' Declining the overwrite leaves Err.Number at 0. So this message appears only when a file
        ' operation actually raised an error.
        If Not bRet And Err.Number <> 0 Then
            If iLangMode = ENUM_LANG_JPN Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, "GSC-01設定ファイル書込")
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, "Store GSC-01 config file")
            End If
        End If

        'ファイルクローズ
        FileClose(myfile)

        ' Clears any error, including one from FileClose on a number that never opened, so nothing
        ' stays set after return.
        If Err.Number <> 0 Then
            Err.Clear()
        End If

        Return bRet

    End Function

    ''' <summary>
    ''' Rewrites the whole file without asking. It keeps the ID, creation date, comment and reserve
    ''' bytes already in the structures, so CreatePatFile or LoadPatFile must have filled them
    ''' first.
    ''' </summary>
    Public Function UpdatePatFile() As Boolean
        'ヘッダーの内容を更新する
        On Error Resume Next

        '作成日時設定
        rHeader.dUpDate = Now
        rHeader.iVerMaj = 1 'ver1を認識
        rHeader.iVerMin = 0

        If bPATValid Then
            For i As Integer = 0 To 9
                rHeader.sPATSerial(i) = CByte(Asc(Mid(sPATSerial, i + 1, 1)))
            Next i
        End If
        Call StoreParam()

        Dim bRet As Boolean
        'ファイルオープン
        Dim myfile As Integer
        myfile = FreeFile()
        bRet = True

        'ファイルオープン
        FileOpen(myfile, sSysFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default)
        ' Nothing clears Err before this check. An error raised earlier in this function,
        ' including one from inside StoreParam, also makes the update fail here.
        If Err.Number <> 0 Then
            bRet = False
        End If

        If bRet Then
            Dim cPad As Byte
            cPad = 0
            ' Same sequence as CreatePatFile, so both produce the layout LoadPatFile expects. A
            ' layout change must be made in all three functions.
            FilePut(myfile, rHeader.sIDMsg, 1)
            FilePut(myfile, cPad)
            FilePut(myfile, rHeader.dCreateDate)
            FilePut(myfile, rHeader.dUpDate)
            FilePut(myfile, rHeader.iVerMaj)
            FilePut(myfile, rHeader.iVerMin)
            FilePut(myfile, rHeader.sPATSerial)
            FilePut(myfile, rHeader.sComment)
            FilePut(myfile, rHeader.cRSV)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        'PAT
        If bRet Then
            FilePut(myfile, rPATCfg.lPATDefSpeedMin)
            FilePut(myfile, rPATCfg.lPATDefSpeedMax)
            FilePut(myfile, rPATCfg.iPATDefSpeedTime)
            FilePut(myfile, rPATCfg.lPATORGSpeedMin)
            FilePut(myfile, rPATCfg.lPATORGSpeedMax)
            FilePut(myfile, rPATCfg.iPATORGSpeedTime)
            FilePut(myfile, rPATCfg.lPATJOGSpeedMin)
            FilePut(myfile, rPATCfg.lPATJOGSpeedMax)
            FilePut(myfile, rPATCfg.iPATJOGSpeedTime)
            FilePut(myfile, CShort(rPATCfg.bPATStartPower))
            FilePut(myfile, CShort(rPATCfg.bPATAutoPower))
            FilePut(myfile, CShort(rPATCfg.bPATEMGStopMode))
            FilePut(myfile, CShort(rPATCfg.bPATExtJOGMode))
            FilePut(myfile, CShort(rPATCfg.bPATAutoCfgMode))
            FilePut(myfile, rPATCfg.iSIOSpeed)
            FilePut(myfile, CShort(rPATCfg.bSIOFlow))
            FilePut(myfile, CShort(rPATCfg.bPATJDialMode))
            FilePut(myfile, rPATCfg.iPATJDialPulse)
            FilePut(myfile, rPATCfg.cRSV)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        'Stage
        If bRet Then
            FilePut(myfile, rStageCfg.iORGMode)
            FilePut(myfile, rStageCfg.lORGOffset)
            FilePut(myfile, rStageCfg.iLSMode)
            FilePut(myfile, CShort(rStageCfg.bDirMode))
            FilePut(myfile, rStageCfg.iSplitMode)
            FilePut(myfile, rStageCfg.iRunCurrent)
            FilePut(myfile, rStageCfg.iStopCurrent)
            FilePut(myfile, rStageCfg.iChgTime)
            FilePut(myfile, rStageCfg.bStageMode)
            FilePut(myfile, rStageCfg.cRSV)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        If Not bRet And Err.Number <> 0 Then
            If iLangMode = ENUM_LANG_JPN Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, "GSC-01設定ファイル書込")
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, "Store GSC-01 config file")
            End If
        End If

        'ファイルクローズ
        FileClose(myfile)

        If Err.Number <> 0 Then
            Err.Clear()
        End If

        Return bRet
    End Function

    ''' <summary>
    ''' Copies the global settings into rPATCfg and rStageCfg for writing; LoadPatFile performs the
    ''' reverse copy. CInt and CShort raise an overflow error when a value is outside the 32-bit or
    ''' 16-bit range. With no handler here, that error passes to the calling function.
    ''' </summary>
    Private Sub StoreParam()
        rPATCfg.lPATDefSpeedMin = CInt(lPATDefSpeedMin)
        rPATCfg.lPATDefSpeedMax = CInt(lPATDefSpeedMax)
        rPATCfg.iPATDefSpeedTime = CShort(iPATDefSpeedTime)

        rPATCfg.lPATORGSpeedMin = CInt(lPATORGSpeedMin)
        rPATCfg.lPATORGSpeedMax = CInt(lPATORGSpeedMax)
        rPATCfg.iPATORGSpeedTime = CShort(iPATORGSpeedTime)

        rPATCfg.lPATJOGSpeedMin = CInt(lPATJOGSpeedMin)
        rPATCfg.lPATJOGSpeedMax = CInt(lPATJOGSpeedMax)
        rPATCfg.iPATJOGSpeedTime = CShort(iPATJOGSpeedTime)

        rPATCfg.bPATStartPower = bPATStartPower
        rPATCfg.bPATAutoPower = bPATAutoPower
        rPATCfg.bPATEMGStopMode = bPATEMGStopMode
        ' The global is bPATExtJOG while the field is bPATExtJOGMode. LoadPatFile maps it back
        ' under the same pairing.
        rPATCfg.bPATExtJOGMode = bPATExtJOG
        rPATCfg.bPATAutoCfgMode = bPATAutoCfgMode
        rPATCfg.iSIOSpeed = CShort(iPATSIOSpeed)
        rPATCfg.bSIOFlow = bPATSIOFlow

        'Stage返還
        rStageCfg.iORGMode = CShort(iPATORGMode)
        rStageCfg.lORGOffset = CInt(lPATORGOffset)
        rStageCfg.iLSMode(0) = CShort(iPATLSMode(0))
        rStageCfg.iLSMode(1) = CShort(iPATLSMode(1))
        rStageCfg.bDirMode = bPATDIRMode
        rStageCfg.iSplitMode = CShort(iPATMotSplit)
        rStageCfg.iRunCurrent = CShort(iPATMotRun)
        rStageCfg.iStopCurrent = CShort(iPATMotStop)
        rStageCfg.iChgTime = CShort(iPATMotTime)
        rStageCfg.bStageMode = bPATStageMode

        ' The dial settings are assigned after the stage fields, but their file positions follow
        ' the PATFileConfig write order (PAT bytes 44-47), not this order.
        rPATCfg.bPATJDialMode = bPATJDialMode
        rPATCfg.iPATJDialPulse = CShort(iPATJDialPulse)
    End Sub


    ''' <summary>
    ''' Reads the file into the three structures and rejects it unless the first five bytes are the
    ''' ID text. Only then does it copy values to the globals. A failed load leaves the globals
    ''' unchanged, though the structures may already be partly overwritten.
    ''' </summary>
    Public Function LoadPatFile() As Boolean
        'PATfileクラスにファイル内容を読み込み
        '読込エラーの場合 False を返す
        On Error Resume Next

        Dim bRet As Boolean
        'ファイルオープン
        Dim myfile As Integer
        myfile = FreeFile()

        'ファイルオープン
        FileOpen(myfile, sSysFileName, OpenMode.Input, OpenAccess.Read, OpenShare.Default)
        ' The Input-mode open only tests that the file exists and can be read. It is closed at
        ' once and reopened in Binary mode for the reads.
        If Err.Number <> 0 Then
            bRet = False
        Else
            'ファイルクローズ
            FileClose(myfile)
            bRet = True
        End If

        If bRet Then
            FileOpen(myfile, sSysFileName, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        If bRet Then
            Dim st As String
            Dim cPad As Byte

            cPad = 0
            ' Positions are 1-based byte offsets matching the writers. For sComment and cRSV, -1
            ' means "continue from the current position", giving 38 and 102 after the 10-byte
            ' serial at 28.
            FileGet(myfile, rHeader.sIDMsg, 1, False, False)
            ' The pad byte at 7 is read only to step over it.
            FileGet(myfile, cPad, 7)
            FileGet(myfile, rHeader.dCreateDate, 8)
            FileGet(myfile, rHeader.dUpDate, 16)
            FileGet(myfile, rHeader.iVerMaj, 24)
            FileGet(myfile, rHeader.iVerMin, 26)
            FileGet(myfile, rHeader.sPATSerial, 28, False, False)
            FileGet(myfile, rHeader.sComment, -1, False, False)
            FileGet(myfile, rHeader.cRSV, -1, False, False)

            If Err.Number <> 0 Then
                bRet = False
            End If

            If bRet Then
                st = ""
                ' Only bytes 0 to 4 are compared, so the sixth ID byte can hold anything.
                For i As Integer = 0 To 4
                    st = st & Chr(rHeader.sIDMsg(i))
                Next i
                'ファイルチェック
                If st <> "GSC01" Then
                    If iLangMode = ENUM_LANG_JPN Then
                        MsgBox("GSC-01の設定ファイルではありません。", MsgBoxStyle.Critical, "GSC-01設定ファイル読込")
                    Else
                        MsgBox("Not GSC-01 config file, Cannot loaded.", MsgBoxStyle.Critical, "Load GSC-01 config file")
                    End If
                    ' This rejection sets no error number. The generic error message further down
                    ' is therefore not shown a second time.
                    bRet = False
                End If
            End If

        End If

        If bRet Then
            ' Seeks to 129, the first byte after the header, then reads the PAT fields in write
            ' order. Each Boolean comes back from the 2 bytes written by CShort.
            FileGet(myfile, rPATCfg.lPATDefSpeedMin, 1 + HeaderLen)
            FileGet(myfile, rPATCfg.lPATDefSpeedMax)
            FileGet(myfile, rPATCfg.iPATDefSpeedTime)
            FileGet(myfile, rPATCfg.lPATORGSpeedMin)
            FileGet(myfile, rPATCfg.lPATORGSpeedMax)
            FileGet(myfile, rPATCfg.iPATORGSpeedTime)
            FileGet(myfile, rPATCfg.lPATJOGSpeedMin)
            FileGet(myfile, rPATCfg.lPATJOGSpeedMax)
            FileGet(myfile, rPATCfg.iPATJOGSpeedTime)
            FileGet(myfile, rPATCfg.bPATStartPower)
            FileGet(myfile, rPATCfg.bPATAutoPower)
            FileGet(myfile, rPATCfg.bPATEMGStopMode)
            FileGet(myfile, rPATCfg.bPATExtJOGMode)
            FileGet(myfile, rPATCfg.bPATAutoCfgMode)
            FileGet(myfile, rPATCfg.iSIOSpeed)
            FileGet(myfile, rPATCfg.bSIOFlow)
            FileGet(myfile, rPATCfg.bPATJDialMode)
            FileGet(myfile, rPATCfg.iPATJDialPulse)
            FileGet(myfile, rPATCfg.cRSV, -1, False, False)

            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        If bRet Then
            ' Starts at 225, then gives each field an explicit position. For example, the offset
            ' is at 227 because the ORG mode before it takes 2 bytes.
            FileGet(myfile, rStageCfg.iORGMode, 1 + HeaderLen + PATCfgLen)
            FileGet(myfile, rStageCfg.lORGOffset, 227)
            FileGet(myfile, rStageCfg.iLSMode(0), 231)
            FileGet(myfile, rStageCfg.iLSMode(1), 233)
            FileGet(myfile, rStageCfg.bDirMode, 235)
            FileGet(myfile, rStageCfg.iSplitMode, 237)
            FileGet(myfile, rStageCfg.iRunCurrent, 239)
            FileGet(myfile, rStageCfg.iStopCurrent, 241)
            FileGet(myfile, rStageCfg.iChgTime, 243)
            FileGet(myfile, rStageCfg.bStageMode, 245)
            FileGet(myfile, rStageCfg.cRSV, 247, False, False)

            If Err.Number <> 0 Then
                bRet = False
            End If
        End If

        'バッファクラスの内容をわかりやすいよう移し変える
        If bRet Then
            '  PAT
            lPATDefSpeedMin = rPATCfg.lPATDefSpeedMin
            lPATDefSpeedMax = rPATCfg.lPATDefSpeedMax
            iPATDefSpeedTime = rPATCfg.iPATDefSpeedTime

            lPATORGSpeedMin = rPATCfg.lPATORGSpeedMin
            lPATORGSpeedMax = rPATCfg.lPATORGSpeedMax
            iPATORGSpeedTime = rPATCfg.iPATORGSpeedTime

            lPATJOGSpeedMin = rPATCfg.lPATJOGSpeedMin
            lPATJOGSpeedMax = rPATCfg.lPATJOGSpeedMax
            iPATJOGSpeedTime = rPATCfg.iPATJOGSpeedTime

            bPATStartPower = rPATCfg.bPATStartPower
            bPATAutoPower = rPATCfg.bPATAutoPower
            bPATEMGStopMode = rPATCfg.bPATEMGStopMode
            bPATExtJOG = rPATCfg.bPATExtJOGMode
            bPATAutoCfgMode = rPATCfg.bPATAutoCfgMode

            iPATSIOSpeed = rPATCfg.iSIOSpeed
            bPATSIOFlow = rPATCfg.bSIOFlow

            'Stage返還
            iPATORGMode = rStageCfg.iORGMode
            lPATORGOffset = rStageCfg.lORGOffset
            iPATLSMode(0) = rStageCfg.iLSMode(0)
            iPATLSMode(1) = rStageCfg.iLSMode(1)
            bPATDIRMode = rStageCfg.bDirMode
            iPATMotSplit = rStageCfg.iSplitMode
            iPATMotRun = rStageCfg.iRunCurrent
            iPATMotStop = rStageCfg.iStopCurrent
            iPATMotTime = rStageCfg.iChgTime

            ' The dates, version and serial stay in rHeader; none of them is copied to a global.
            bPATJDialMode = rPATCfg.bPATJDialMode
            iPATJDialPulse = rPATCfg.iPATJDialPulse

            bPATStageMode = rStageCfg.bStageMode
        Else
            ' An ID mismatch reaches here with Err.Number 0 and has already shown its own message.
            If Err.Number <> 0 Then
                If iLangMode = ENUM_LANG_JPN Then
                    MsgBox(Err.Description, MsgBoxStyle.Critical, "GSC-01設定ファイル読込")
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical, "Load GSC-01 config file")
                End If
            End If
        End If

        'ファイルクローズ
        FileClose(myfile)

        ' Also clears the error from FileClose when the first open failed and the file number was
        ' never opened.
        If Err.Number <> 0 Then
            Err.Clear()
        End If

        Return bRet

    End Function

End Module

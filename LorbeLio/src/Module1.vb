' Holds the configurator's application-wide state and the helpers that talk to the device.
' Connection settings, runtime limits, flag arrays and the index layouts for the check and name
' arrays are module fields, so every form reads the same values. mOpen is the one entry point for
' opening a link: it returns at once in demo mode, and otherwise stConnectFlag picks mRSOpen or
' mTCPOpen. mRSOpen configures the main form's SerialPort1 through mSetBaudRate, while mTCPOpen
' pings the address in stIP and keeps the live connection in stClient and stns until mCloseTCP
' releases them. mGetParam and mGetParamString split the comma-separated fields that follow a
' fixed five-character prefix in a message.
Imports System.IO.Ports

Partial Module Module1
    Public Const SYSTEM_NAME As String = "MATRIX-A SERIES"
    Public Const MACHINE_NAME As String = "Matrix Switcher Configurator"
    Public Const SYSTEM_VERSION As String = "1.00"
    Public Const SOFTWARE_VERSION As String = "1.40"
    Public Const SOFTWARE_REVISION As String = "R1"
    Public Const SOFTWARE_DATE As String = "2025/05/1"

    Public Const FLAG_ON As Integer = 1
    Public Const FLAG_OFF As Integer = 0

    ''' <summary>
    ''' These three values match the MODEL_ constants below (0, 1, 2); gSwitchingMode starts at 0,
    ''' which is SWITCHING_MODE_VA.
    ''' </summary>
    Public Const SWITCHING_MODE_VA As Integer = 0
    Public Const SWITCHING_MODE_V As Integer = 1
    Public Const SWITCHING_MODE_A As Integer = 2

    Public stRPMTimeOutTime As Integer = 5000

    Public gChannelNo As Integer
    Public gPresetMemoryNo As Integer

    Public gfrmLedViewTop As Integer
    Public gfrmLedViewLeft As Integer
    Public gfrmLedViewWidth As Integer
    Public gfrmLedViewHeight As Integer
    Public gfrmLedViewWindowState As Integer
    Public stfrmLedView As Boolean

    ''' <summary>
    ''' These runtime counts default to 32, but the arrays they index are sized for 64 entries
    ''' (INPUT_MAX, OUTPUT_MAX and the other limits below are 64), so a value above 64 would index
    ''' past those arrays.
    ''' </summary>
    Public gInputChannelMax As Integer = 32       '入力チャンネル数最大"32"
    Public gOutputChannelMax As Integer = 32      '出力チャンネル数最大"32"
    Public gPresetMemoryMax As Integer = 32         'プリセットメモリ数最大"32"
    Public gCrossPointMemoryMax As Integer = 32     'クロスポイントメモリ数最大"32"

    ''' <summary>
    ''' CONNECTION_MAX below is 8, while this runtime value starts at 1; gPowerMax and gFanMax are
    ''' likewise below POWER_MAX (4) and FAN_MAX (18).
    ''' </summary>
    Public gConnectionMax As Integer = 1     'コネクション数最大"8"
    Public gPowerMax As Integer = 2
    Public gFanMax As Integer = 10
    Public gRowMax As Integer = 2            'ステータスウィンドウの行数

    Public gAudioBoardMax As Integer = 1

    ''' <summary>
    ''' Both stay Nothing until mTCPOpen succeeds; mTCPOpen sets stClient before taking its stream
    ''' into stns, and mCloseTCP closes them in the reverse order.
    ''' </summary>
    Public stClient As System.Net.Sockets.TcpClient
    Public stns As System.Net.Sockets.NetworkStream

    ''' <summary>
    ''' While True, mOpen reports success without opening any serial port or socket, so it must be
    ''' cleared before a real device can be reached.
    ''' </summary>
    Public stDemoFlag As Boolean = True

    Public gTimeOutFlag As Boolean = True
    Public gSendFlag As Boolean = False
    Public gReadFlag As Boolean = False
    Public gRpmFlag As Boolean = False
    Public gBusyFlag As Boolean = False
    Public gGIVFlag As Boolean = True
    Public gSwitchingMode As Integer = 0
    Public gShareNo As Integer = 0
    Public gShareFlag As Boolean = True
    Public DisConnectFlag As Boolean = False

    Public Const ERR1COUNT_MAX As Integer = 3
    Public Err1Count As Integer = 0

    ''' <summary>
    ''' mOpen routes True to mRSOpen and False to mTCPOpen. A stComPortNo of 0 makes mRSOpen return
    ''' True without opening a port. The default stPortConfigNo of 12 selects 9600 baud, 8 data
    ''' bits, no parity and 1 stop bit in mSetBaudRate.
    ''' </summary>
    Public stConnectFlag As Boolean = True  'TRUE=RS/FALSE=TCPIP
    Public stComPortNo As Integer = 0
    Public stPortConfigNo As Integer = 12

    ''' <summary>
    ''' Each array has five elements (0 to 4), but mTCPOpen reads only indices 0 to 3 to build the
    ''' dotted address. A stPortNo of 0 makes mTCPOpen use port 1100.
    ''' </summary>
    Public stIP(4) As Integer
    Public stSub(4) As Integer
    Public stGwa(4) As Integer
    Public stPortNo As Int64

    Public Const PASSWARD_DEF As String = "9999"
    Public stPassWard As String = ""

    Public stPasswardFlag As Boolean = False  '  パスワードを所持している場合TRUE
    Public stSetPassWardFlag As Boolean = False

    Public stNameFlag As Boolean = False
    ''' <summary>
    ''' stName has NAME_MAX + 1 = 514 slots addressed through the NAME_ constants. stCheck has
    ''' CHECK_MAX + 1 = 292 slots addressed through the DISPLAY_ constants.
    ''' </summary>
    Public stName(NAME_MAX) As String
    Public stCheck(CHECK_MAX) As Boolean

    Public gPresetMemoryName(63) As String
    Public stPowerOption As Boolean

    Public stInitFlag As Boolean = True
    Public stCommonSettingFlag As Boolean = False
    Public stCommonAppDataFolder As String = ""

    ''' <summary>
    ''' Backing store for stGIVMachineName; other code should assign through the public property so
    ''' that the change event fires.
    ''' </summary>
    Private Property _stGIVMachineName As String = ""
    Public Property stGIVMachineName As String
        Get
            Return _stGIVMachineName
        End Get
        Set(value As String)
            ' The old name is captured before the assignment so handlers get both values. The
            ' event fires on every assignment, including one that sets the same name again.
            Dim oldName As String = _stGIVMachineName
            _stGIVMachineName = value
            RaiseEvent GIVMachineNameChanged(oldName, stGIVMachineName)
        End Set
    End Property
    Public stGIVMachineVersion As String = ""
    Public Const MODEL_VIDEO_AUDIO As Integer = 0
    Public Const MODEL_VIDEO As Integer = 1
    Public Const MODEL_AUDIO As Integer = 2
    Public gModelType As Integer = MODEL_VIDEO_AUDIO
    Public gfrmLedView As Boolean


    'タスク管理配列定義=======================================================================
    Public Const TASK_MAX As Integer = 29
    Public Const TASK_MAINPANEL As Integer = 0
    Public Const TASK_CONNECT As Integer = 1
    Public Const TASK_INPUT As Integer = 2
    Public Const TASK_INPUT_EDIT As Integer = 3
    Public Const TASK_OUTPUT As Integer = 4
    Public Const TASK_OUTPUT_EDIT As Integer = 5
    Public Const TASK_EDID As Integer = 6
    Public Const TASK_EDID_EDIT As Integer = 7
    Public Const TASK_PRESETMEMORY_SAVE As Integer = 8
    Public Const TASK_PRESETMEMORY_LIST As Integer = 9
    Public Const TASK_PRESETMEMORY_EDIT As Integer = 10
    Public Const TASK_IP As Integer = 11
    Public Const TASK_KEYLOCK As Integer = 12
    Public Const TASK_FRONT_POWER_KEY As Integer = 13
    Public Const TASK_STATUS As Integer = 14
    Public Const TASK_BACKUP As Integer = 15
    Public Const TASK_RESTORE As Integer = 16
    Public Const TASK_OPTION As Integer = 17
    Public Const TASK_SETTINGFILE_INIT As Integer = 18
    Public Const TASK_SETTINGFILE As Integer = 19
    Public Const TASK_SETPASSWARD As Integer = 20
    Public Const TASK_INPUTTIMING As Integer = 21
    Public Const TASK_INPUTTIMING_EDIT As Integer = 22
    Public Const TASK_OUTPUTTIMING As Integer = 23
    Public Const TASK_OUTPUTTIMING_EDIT As Integer = 24

    Public Const TASK_BITMAP As Integer = 25                'リアルタイムBITMAP
    Public Const TASK_BMPDISP As Integer = 26               'BITMAP表示
    Public Const TASK_AUDIO_BOARD_SETTING As Integer = 27
    Public Const TASK_AUDIO_BOARD_SETTING_EDIT As Integer = 28

    ''' <summary>
    ''' Both arrays have TASK_MAX entries (indices 0 to 28), one per TASK_ constant, so adding a
    ''' task constant of 29 or more requires raising TASK_MAX first.
    ''' </summary>
    Public gTaskFlag(TASK_MAX - 1) As Boolean
    Public gSetFlag(TASK_MAX - 1) As Boolean

    '各ディスプレイ項目配列定数定義=====================================================================
    Public Const DISPLAY_MAX As Integer = 2

    ''' <summary>
    ''' DISPLAY_TASK_START and DISPLAY_CONNECT share the value 2, so they address the same stCheck
    ''' slot.
    ''' </summary>
    Public Const DISPLAY_LED As Integer = 0
    Public Const DISPLAY_LOAD_PRESETMEMORY As Integer = 1
    Public Const DISPLAY_TASK_START As Integer = 2

    Public Const DISPLAY_CONNECT As Integer = 2
    Public Const DISPLAY_SWITCHING_MODE As Integer = 3
    Public Const DISPLAY_INPUT As Integer = 4
    Public Const DISPLAY_OUTPUT As Integer = 5
    Public Const DISPLAY_EDID As Integer = 6
    Public Const DISPLAY_PRESETMEMORY_SAVE As Integer = 7
    Public Const DISPLAY_PRESETMEMORY_EDIT As Integer = 8
    Public Const DISPLAY_IP As Integer = 9
    Public Const DISPLAY_KEYLOCK As Integer = 10
    Public Const DISPLAY_FRONTPOWERKEY As Integer = 11
    Public Const DISPLAY_STATUS As Integer = 12
    Public Const DISPLAY_BACKUP As Integer = 13
    Public Const DISPLAY_RESTORE As Integer = 14
    Public Const DISPLAY_OPTION As Integer = 15
    Public Const DISPLAY_USER_INIT As Integer = 16
    Public Const DISPLAY_USER_SHARE As Integer = 17
    Public Const DISPLAY_SETPASSWARD As Integer = 18
    Public Const DISPLAY_NAME As Integer = 19
    Public Const DISPLAY_INPUT_TIMING As Integer = 20
    Public Const DISPLAY_OUTPUT_TIMING As Integer = 21

    Public Const DISPLAY_BITMAP As Integer = 22

    ''' <summary>
    ''' Each per-item block is 64 slots wide: inputs run 31–94, outputs 95–158 (31 + 64), presets
    ''' 159–222 and crosspoint memories 223–286. The single-purpose entries at 288 to 290 sit above
    ''' that range, and CHECK_MAX (291) keeps them inside stCheck.
    ''' </summary>
    Public Const DISPLAY_INPUT_START As Integer = 31

    Public Const DISPLAY_OUTPUT_START As Integer = 95

    Public Const DISPLAY_PRESETMEMORY_START As Integer = 159

    Public Const DISPLAY_CROSSPOINTMEMORY_START As Integer = 223

    Public Const DISPLAY_LOAD_ALLSETTINGS As Integer = 288
    Public Const DISPLAY_ALLSETTINGS_SAVE As Integer = 289
    Public Const DISPLAY_AUDIO_BOARD_SETTINGS As Integer = 290

    Public Const CHECK_MAX As Integer = 291

    ''' <summary>
    ''' Index 0 holds the title and each per-item block is 128 slots wide: inputs 1–128, outputs
    ''' 129–256, presets 257–384 and crosspoint memories 385–512. NAME_MAX (513) is the last valid
    ''' index of stName.
    ''' </summary>
    Public Const NAME_TITLE As Integer = 0
    Public Const NAME_INPUT_START As Integer = 1
    Public Const NAME_OUTPUT_START As Integer = 129
    Public Const NAME_PRESETMEMORY_START As Integer = 257
    Public Const NAME_CROSSPOINTMEMORY_START As Integer = 385
    Public Const NAME_MAX As Integer = 513

    Public Const stMaxlength As Integer = 12

    '================================================================================
    'ユードパネル設定コマンド
    '================================================================================
    Public Const GBD_MAX As Integer = 4

    ''' <summary>
    ''' GBVSecter and GBDSecter each have four entries (0 to 3), the same count as GBD_MAX.
    ''' </summary>
    Public GBVSecter(3) As Integer
    Public GBDCount As Integer = 1
    Public GBDSecter(3) As Integer
    Public stFleaze(63) As Integer

    Public gBitmapInputNo(63) As Integer
    ''' <summary>
    ''' A 64 by 64 table, matching 64 entries in each dimension for INPUT_MAX and OUTPUT_MAX.
    ''' </summary>
    Public gBitmapInputNo5403(63, 63) As Integer

    Public Const DeepColorPattern1 As Integer = 36
    Public Const DeepColorPattern2 As Integer = 30
    Public Const DeepColorPattern3 As Integer = 24

    'ユードパネル設定コマンド=================END

    '================================================================================
    'インプットタイミング
    '================================================================================
    Public gInputTiming(63) As tagInputTiming

    '================================================================================
    'アウトプットタイミング
    '================================================================================
    Public gOutputTiming(63) As tagOutputTiming

    '================================================================================
    'ステータス構造体
    '================================================================================
    Public Const POWER_MAX As Integer = 4
    Public Const FAN_MAX As Integer = 18
    Public gStatus As New tagStatus

    '===================================
    'Video/Audioのアウトプットプロパティ設定
    '===================================
    Public gOutput As tagOutput


    ''' <summary>
    ''' Its initializer reads gStatus.AudioWearing, so this declaration must stay after gStatus in
    ''' this file, or the value passed would come from a gStatus that has not been created yet.
    ''' </summary>
    Public Property AudioSlotBoardStatus As AudioSlotBoardSettings = New AudioSlotBoardSettings(64, gStatus.AudioWearing)
    Structure tagFanStatus
        Dim Fan As Integer '1 - 10
        Dim StatusNo As String
    End Structure

    Structure tagPowerStatus
        Dim Power As Integer
        Dim PowerStatus As String
    End Structure
    '================================================================================
    'インプット構造体
    '================================================================================
    Public Const INPUTSTATUS_MAX As Integer = 3
    Public gInput As tagInput

    '__________2020/04/27___________
    '================================================================================
    'EDID構造体
    '================================================================================
    Public gEDID As tagEDID

    '================================================================================
    '新規 1054 3G RS232 VS TCP/IP
    'ComPort 入力ポート1～64
    'LanPort 出力ポート1～64
    '================================================================================
    Public gPort As tagPort

    'ユーザープリセットメモリー=============START

    Public Const INPUT_MAX As Integer = 64
    ''' <summary>
    ''' Arrays sized with (63) elsewhere in this module hold exactly these 64 entries, indexed 0 to
    ''' 63.
    ''' </summary>
    Public Const OUTPUT_MAX As Integer = 64
    Public Const AUDIO_BOARD_MAX As Integer = 2
    Public Const PRESETMEMORY_MAX As Integer = 64
    Public Const CROSSPOINTMEMORY_MAX As Integer = 64
    Public Const CONNECTION_MAX As Integer = 8

    'Bitmap 
    Public Const BITMAP_MAX As Integer = 4

    'ユーザープリセットメモリー================END

    Public gBitmapConfig(63, 3) As tagBitmapConfig


    ''' <summary>
    ''' Declared with PRESETMEMORY_MAX as its upper bound, this array has 65 entries (0 to 64).
    ''' Index 64 is valid here, unlike the 64-entry arrays above.
    ''' </summary>
    Public gMemory(PRESETMEMORY_MAX) As tagMemory

    'キーロック項目 min(0) max(5)
    Public Const KEYLOCK_ITEM_MAX As Integer = 6
    'Others
    Public gOthers As New tagOthers

    '---stream connection--'
    Private Const TCP_SEND_BUFFER_SIZE As Integer = 8192

    '=====================================================================================
    'RS-232/422 Baud rate/data bits/parity/stop bits 選択
    '=====================================================================================
    Public COMFORMAT_MAX As Integer = 48
    ''' <summary>
    ''' Sized to 48 entries (0 to 47), the same number of formats that mSetBaudRate handles. The
    ''' size is fixed when the module initializes, so changing COMFORMAT_MAX later does not resize
    ''' the array.
    ''' </summary>
    Public stComFormat(COMFORMAT_MAX - 1) As tagComFormat

    ''' <summary>
    ''' The mSetBaudRate case number equals BPS × 12 + (1 − DATABIT) × 6 + PARITY × 2 + STOPBIT. For
    ''' example, 9600 (1), 8 bits (1), even (2) and 2 stop bits (1) give 12 + 0 + 4 + 1 = 17, which
    ''' is case 17.
    ''' </summary>
    Public Const BPS_4800 As Integer = 0
    Public Const BPS_9600 As Integer = 1
    Public Const BPS_19200 As Integer = 2
    Public Const BPS_38400 As Integer = 3

    Public Const DATABIT_7 As Integer = 0
    Public Const DATABIT_8 As Integer = 1

    Public Const PARITY_NONE As Integer = 0
    Public Const PARITY_ODD As Integer = 1
    Public Const PARITY_EVN As Integer = 2

    Public Const STOPBIT_1 As Integer = 0
    Public Const STOPBIT_2 As Integer = 1

    ''' <summary>
    ''' Reads characters 6 onward of pMsg, cuts them at commas, and writes each field's Val into
    ''' pParam from index 0; the return value is the number of fields stored. A CR or LF ends
    ''' parsing. Example: "XXXXX12,3" yields pParam(0) = 12 and pParam(1) = 3 and returns 2. The
    ''' caller must size pParam for every field.
    ''' </summary>
    Public Function mGetParam(ByVal pMsg As String,
                           ByRef pParam() As Integer) As Integer

        Dim lCount As Integer
        Dim i As Integer
        Dim v1 As String
        Dim v2 As String

        Try
            ' Preset to 0 so an early exit, or any exception swallowed by the Catch, returns 0
            ' even if some pParam entries were already written.
            mGetParam = 0  '' 20200701

            lCount = 0
            v1 = ""
            v2 = ""
            ' Messages of four characters or fewer return 0. A five-character message also returns
            ' 0, because the loop below runs from 1 to 0.
            If Len(pMsg) <= 4 Then Exit Function
            ' Position 5 + i walks from character 6 to the last character, so the first five
            ' characters are never part of a field.
            For i = 1 To Len(pMsg) - 5
                v2 = Mid(pMsg, 5 + i, 1)
                If v2 = "," Then
                    ' Val turns an empty field (as in ",,") or non-numeric text into 0 and keeps
                    ' only the leading number of "12ab". A result that does not fit an Integer
                    ' throws and lands in the Catch.
                    pParam(lCount) = Val(v1)
                    lCount = lCount + 1
                    v1 = ""
                ElseIf v2 = vbCr Then
                    pParam(lCount) = Val(v1)
                    lCount = lCount + 1
                    v1 = ""
                    Exit For
                ElseIf v2 = vbLf Then
                    pParam(lCount) = Val(v1)
                    lCount = lCount + 1
                    v1 = ""
                    Exit For
                ElseIf v2 = "" Then
                    pParam(lCount) = Val(v1)
                    lCount = lCount + 1
                    v1 = ""
                    Exit For
                Else
                    v1 = v1 & v2
                End If
            Next
            ' Stores the last field when no terminator follows it. After a trailing comma, v1 is
            ' empty, so no extra zero field is added: "XXXXX12," returns 1.
            If v1 <> "" Then
                pParam(lCount) = Val(v1)
                lCount = lCount + 1
            End If
            mGetParam = lCount
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Same splitting as mGetParam, but stores each field's raw text, with spaces kept and no
    ''' numeric conversion. There is no Try, so an undersized pParamString array throws to the
    ''' caller instead of returning 0.
    ''' </summary>
    Public Function mGetParamString(ByVal pMsg As String,
                                 ByRef pParamString() As String) As Integer

        Dim lCount As Integer
        Dim i As Integer
        Dim v1 As String
        Dim v2 As String

        mGetParamString = 0  '' 20200701

        lCount = 0
        v1 = ""
        v2 = ""
        If Len(pMsg) <= 4 Then Exit Function

        For i = 1 To Len(pMsg) - 5
            v2 = Mid(pMsg, 5 + i, 1)
            If v2 = "," Then
                pParamString(lCount) = v1
                lCount = lCount + 1
                v1 = ""
            ElseIf v2 = vbCr Then
                pParamString(lCount) = v1
                lCount = lCount + 1
                v1 = ""
                Exit For
            ElseIf v2 = vbLf Then
                pParamString(lCount) = v1
                lCount = lCount + 1
                v1 = ""
                Exit For
            ElseIf v2 = "" Then
                pParamString(lCount) = v1
                lCount = lCount + 1
                v1 = ""
                Exit For
            Else
                v1 = v1 & v2
            End If
        Next
        If v1 <> "" Then
            pParamString(lCount) = v1
            lCount = lCount + 1
        End If
        mGetParamString = lCount
    End Function


    ''' <summary>
    ''' Builds the dotted address from stIP(0) to stIP(3), checks it with up to four pings of 500 ms
    ''' each, then connects synchronously. Any exception is written to the console and gives False.
    ''' </summary>
    Public Function mTCPOpen() As Boolean
        Dim Count As Integer
        Count = 0
        Dim strPort As Integer
        strPort = 1100
        Dim strIP As String
        strIP = CType(stIP(0), String) & "." & CType(stIP(1), String) & "." & CType(stIP(2), String) & "." & CType(stIP(3), String)
        ' A nonzero stPortNo replaces the default port 1100. It is an Int64 stored into an
        ' Integer, so the port must fit an Integer.
        If (stPortNo <> 0) Then strPort = stPortNo
        mTCPOpen = False
        Try
            While (True)
                Using ping As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping()
                    ' Each attempt traces the address with a success or failure mark. On failure
                    ' Count rises 0→1→2→3, and the fourth failure (Count 3 > 2) leaves the
                    ' function with False, before any socket is created.
                    If (ping.Send(strIP, 500).Status = System.Net.NetworkInformation.IPStatus.Success) Then
                        System.Diagnostics.Trace.WriteLine(strIP & ":" & "○")

                        Exit While
                    Else
                        System.Diagnostics.Trace.WriteLine(strIP & ":" & "×")
                        If (Count > 2) Then
                            Exit Function
                        End If
                        Count = Count + 1
                    End If
                End Using
            End While

            ' The constructor resolves the address and connects before returning. A refused or
            ' unreachable port throws here and is caught below, so the function returns False.
            stClient = New System.Net.Sockets.TcpClient(strIP, strPort)
            stns = stClient.GetStream()
            If (stns.CanTimeout) Then
                ' Later reads on stns give up after 5000 ms instead of blocking indefinitely. This
                ' is applied only when the stream supports timeouts.
                stns.ReadTimeout = 5000
            End If
            mTCPOpen = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies one of 48 serial formats to frmMainPanel.SerialPort1, in the order baud (4800, 9600,
    ''' 19200, 38400), then 8 before 7 data bits, then parity none/odd/even, then 1 before 2 stop
    ''' bits. Any pNo outside 0 to 47 matches no case and leaves the port's settings unchanged.
    ''' </summary>
    Public Sub mSetBaudRate(ByVal pNo As Integer)

        With frmMainPanel.SerialPort1

            Select Case pNo


                Case 0 'Baud rate 4800  / Data Bit 8 / Parity NONE / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.[One]

                Case 1 'Baud rate 4800  / Data Bit 8 / Parity NONE / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 2 'Baud rate 4800  / Data Bit 8 / Parity ODD / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 3 'Baud rate 4800  / Data Bit 8 / Parity ODD / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 4 'Baud rate 4800  / Data Bit 8 / Parity EVN / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 5 'Baud rate 4800  / Data Bit 8 / Parity EVN / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 6 'Baud rate 4800  / Data Bit 7 / Parity NONE / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 7 'Baud rate 4800  / Data Bit 7 / Parity NONE / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 8 'Baud rate 4800  / Data Bit 7 / Parity ODD / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 9 'Baud rate 4800  / Data Bit 7 / Parity ODD / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 10 'Baud rate 4800  / Data Bit 7 / Parity EVN / Stop bit 1

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 11 'Baud rate 4800  / Data Bit 7 / Parity EVN / Stop bit 2

                    .BaudRate = 4800
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 12 'Baud rate 9600  / Data Bit 8 / Parity NONE / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 13 'Baud rate 9600  / Data Bit 8 / Parity NONE / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 14 'Baud rate 9600  / Data Bit 8 / Parity ODD / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 15 'Baud rate 9600  / Data Bit 8 / Parity ODD / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 16 'Baud rate 9600  / Data Bit 8 / Parity EVN / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 17 'Baud rate 9600  / Data Bit 8 / Parity EVN / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 18 'Baud rate 9600  / Data Bit 7 / Parity NONE / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 19 'Baud rate 9600  / Data Bit 7 / Parity NONE / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 20 'Baud rate 9600  / Data Bit 7 / Parity ODD / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 21 'Baud rate 9600  / Data Bit 7 / Parity ODD / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 22 'Baud rate 9600  / Data Bit 7 / Parity EVN / Stop bit 1

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 23 'Baud rate 9600  / Data Bit 7 / Parity EVN / Stop bit 2

                    .BaudRate = 9600
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 24 'Baud rate 19200  / Data Bit 8 / Parity NONE / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 25 'Baud rate 19200  / Data Bit 8 / Parity NONE / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 26 'Baud rate 19200  / Data Bit 8 / Parity ODD / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 27 'Baud rate 19200  / Data Bit 8 / Parity ODD / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 28 'Baud rate 19200  / Data Bit 8 / Parity EVN / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 29 'Baud rate 19200  / Data Bit 8 / Parity EVN / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 30 'Baud rate 19200  / Data Bit 7 / Parity NONE / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 31 'Baud rate 19200  / Data Bit 7 / Parity NONE / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 32 'Baud rate 19200  / Data Bit 7 / Parity ODD / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 33 'Baud rate 19200  / Data Bit 7 / Parity ODD / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 34 'Baud rate 19200  / Data Bit 7 / Parity EVN / Stop bit 1

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 35 'Baud rate 19200  / Data Bit 7 / Parity EVN / Stop bit 2

                    .BaudRate = 19200
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 36 'Baud rate 38400  / Data Bit 8 / Parity NONE / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 37 'Baud rate 38400  / Data Bit 8 / Parity NONE / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 38 'Baud rate 38400  / Data Bit 8 / Parity ODD / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 39 'Baud rate 38400  / Data Bit 8 / Parity ODD / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 40 'Baud rate 38400  / Data Bit 8 / Parity EVN / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 41 'Baud rate 38400  / Data Bit 8 / Parity EVN / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 8
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


                Case 42 'Baud rate 38400  / Data Bit 7 / Parity NONE / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.One


                Case 43 'Baud rate 38400  / Data Bit 7 / Parity NONE / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.None
                    .StopBits = StopBits.Two


                Case 44 'Baud rate 38400  / Data Bit 7 / Parity ODD / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.One


                Case 45 'Baud rate 38400  / Data Bit 7 / Parity ODD / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.Odd
                    .StopBits = StopBits.Two


                Case 46 'Baud rate 38400  / Data Bit 7 / Parity EVN / Stop bit 1

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.One


                Case 47 'Baud rate 38400  / Data Bit 7 / Parity EVN / Stop bit 2

                    .BaudRate = 38400
                    .DataBits = 7
                    .Parity = Parity.Even
                    .StopBits = StopBits.Two


            End Select

        End With
    End Sub

    ''' <summary>
    ''' Reopens SerialPort1 on the configured COM port with the format chosen by stPortConfigNo.
    ''' Returns True on success, and also when stComPortNo is 0, in which case no port is touched.
    ''' </summary>
    Public Function mRSOpen() As Boolean
        mRSOpen = False
        If (stComPortNo = 0) Then
            mRSOpen = True
            Exit Function
        End If
        ' SerialPort refuses a PortName change while open, so any existing session is closed
        ' before it is reconfigured.
        If frmMainPanel.SerialPort1.IsOpen Then
            frmMainPanel.SerialPort1.Close()
        End If

        ' Builds the name from the number, so stComPortNo 3 gives "COM3".
        frmMainPanel.SerialPort1.PortName = "COM" & stComPortNo

        ' Runs before the Try, so the format is applied while the port is closed; an Open failure
        ' (port missing or already in use) is caught below and returns False.
        mSetBaudRate(stPortConfigNo)
        Try
            If Not frmMainPanel.SerialPort1.IsOpen Then
                frmMainPanel.SerialPort1.Open()
            End If
            mRSOpen = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Demo mode is checked first and wins over both link types. Otherwise the result is whatever
    ''' the chosen opener returns.
    ''' </summary>
    Public Function mOpen() As Boolean
        If (stDemoFlag) Then
            mOpen = True
            Exit Function
        End If
        If (stConnectFlag = True) Then
            mOpen = mRSOpen()
        Else
            mOpen = mTCPOpen()
        End If
    End Function
    ''' <summary>
    ''' Closes the stream before the client that owns it, and swallows any exception. stns and
    ''' stClient keep their references afterwards, so a later TCP open replaces them.
    ''' </summary>
    Public Sub mCloseTCP()
        Try
            If Not stns Is Nothing Then
                stns.Close()
                stns.Dispose()
            End If

            If Not stClient Is Nothing Then
                stClient.Close()
                GC.Collect()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised by the stGIVMachineName setter, with the previous name first and the new name second.
    ''' </summary>
    Public Event GIVMachineNameChanged As GIVMachineNameChangedEventHandler

End Module

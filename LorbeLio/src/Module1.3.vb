' Sends text commands to a device over a serial port or a TCP stream and returns the reply segment
' that starts with "@". It also validates IPv4 address and subnet-mask octets, maps board code
' numbers to display strings, and drives a few UI details: difference flags, channel labels and
' the power-state panels. mSendMessage is the entry point for sending. It picks mSendMessageRS or
' mSendMessageTCP from stConnectFlag, passes the reply to mCheckMessage, and on a failed reply
' sets gTimeOutFlag and calls mClose. The gSendFlag busy marker keeps one send in progress at a
' time. The channel and label helpers read the shared gStatus, gMemory and stName data.
Option Strict Off
Option Explicit On

Imports BRIVIRIO
Imports System.Threading
Imports System.Net.Sockets
Imports XlsxWriter

Partial Module Module1

#Region "変数定義"

#End Region

#Region "通信関数"

    ''' <summary>
    ''' Writes pMsg plus CRLF to stns in the system default encoding. A missing stream is opened
    ''' with mTCPOpen, and a stream that cannot be written is reopened with mClose then mOpen. With
    ''' pWaitFlag False it returns "" right after writing. Otherwise it gathers text until an "@" is
    ''' followed by a CRLF and returns that trimmed segment. An exception sets gTimeOutFlag, closes
    ''' the connection and returns "".
    ''' </summary>
    Public Function mSendMessageTCP(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer) As String

        Dim msg As String
        Dim waitTime As DateTime

        ' VB array bounds are inclusive, so this buffer holds 1025 bytes; it is replaced by the
        ' helper's returned array at each read.
        Dim bytesRcvd(1024) As Byte

        mSendMessageTCP = ""

        msg = ""

        Try
            If stns Is Nothing Then
                If mTCPOpen() = False Then
                    Exit Function
                End If
            End If

            If stns.CanWrite = False Then
                mClose()
                If mOpen() = False Then
                    Exit Function
                End If
            End If

            Dim bytesSent As Integer

            '接続済みならば、データ送信
            If stns.CanWrite Then

                Dim sendBytes As Byte()
                sendBytes = System.Text.Encoding.Default.GetBytes(pMsg + vbCrLf)
                stns.Write(sendBytes, 0, sendBytes.Length)
                Console.WriteLine("SendMessageTCP Send:" & pMsg & DateTime.Now)

            End If

            ' This only limits a blocking Read, and the loop below reads only when DataAvailable
            ' is true.
            stns.ReadTimeout = pTime

            If pWaitFlag = False Then
                Exit Function
            End If

            ' pTime is in milliseconds and "/" is floating division, so 1500 gives a deadline 1.5
            ' seconds from now.
            waitTime = Now
            waitTime = waitTime.AddSeconds(pTime / 1000)

            ' Polls without pausing until the deadline or a complete reply.
            Do
                If Now > waitTime Then
                    ' The jump skips the trimming step, so a timeout returns the untrimmed text
                    ' gathered so far, possibly "".
                    GoTo exit_do
                End If

                If stns.CanRead Then
                    If stns.DataAvailable Then
                        bytesSent = stns.Read(bytesRcvd, 0, bytesRcvd.Length)

                        Dim isBytes = False
                        ' The helper may strip null characters and reports through isBytes whether
                        ' it did.
                        bytesRcvd = IfNeedDeletedNullCharStringInIsDALSAVEL2GIVCommand(bytesRcvd, isBytes)

                        Dim validArray = GetValidArray(bytesRcvd, 0)

                        ' With isBytes set, the whole returned array is decoded; otherwise only
                        ' the bytes from this read, so stale buffer bytes from earlier reads are
                        ' not decoded.
                        Dim len = IIf(isBytes, bytesRcvd.Count, bytesSent)

                        msg = msg & System.Text.Encoding.Default.GetString(validArray, 0, CInt(len))

                        If msg = "" Then Continue Do

                        ' The second InStr searches from the "@" position, so a CRLF that appears
                        ' only before the "@" does not end the wait.
                        If InStr(msg, "@") <> 0 AndAlso InStr(InStr(msg, "@"), msg, vbCrLf) <> 0 Then
                            Exit Do
                        End If

                    End If
                End If

            Loop

            ' Keeps the reply from the first "@" up to, but not including, the first CRLF after it. For
            ' example, "xx@S1" & vbCrLf gives "@S1": the start is 3 and the length is 6 - 3.
            msg = Mid(msg, InStr(msg, "@"), InStr(InStr(msg, "@"), msg, vbCrLf) - InStr(msg, "@"))

            Console.WriteLine("SendMessageTCP pMsg=" & pMsg & " Recv:" & msg & " " & Now())

exit_do:

            ' Both the trimmed path and the timeout jump return through here.
            mSendMessageTCP = msg
        Catch ex As Exception
            Console.WriteLine("SendMessageTCP Error !!! " & vbCrLf & ex.Message)
            gTimeOutFlag = True
            mClose()
        End Try

    End Function

    ''' <summary>
    ''' Serial counterpart of mSendMessageTCP on frmMainPanel.SerialPort1, with pTime used as both
    ''' read and write timeout. Each pass reads every waiting byte, removes null characters, decodes
    ''' it as Shift-JIS and appends it. It returns as soon as an "@" is followed by a CRLF. A
    ''' timeout sets gTimeOutFlag and returns "". An exception calls mClose and returns "" without
    ''' setting the flag.
    ''' </summary>
    Public Function mSendMessageRS(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer) As String

        Dim stArr2 As Byte()

        Dim jisEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
        Dim unicodeEncode As System.Text.Encoding = System.Text.Encoding.Unicode


        Dim sendBytes As Byte()
        Dim stReadData As String
        'time 
        Dim waitTime As DateTime

        Dim str1 As Integer
        Dim str2 As Integer

        mSendMessageRS = ""

        ' A port number of 0 sends nothing and returns an empty string.
        If stComPortNo = 0 Then Exit Function

        frmMainPanel.SerialPort1.ReadTimeout = pTime
        frmMainPanel.SerialPort1.WriteTimeout = pTime

        stReadData = ""

        Try
            'シリアルポートが開いていなければ	
            If frmMainPanel.SerialPort1.IsOpen = False Then
                frmMainPanel.SerialPort1.Open()
            End If

            sendBytes = System.Text.Encoding.Default.GetBytes(pMsg + vbCrLf)

            Console.Write(pMsg & vbCrLf)

            frmMainPanel.SerialPort1.Write(sendBytes, 0, sendBytes.Length)
            '受信終了時間を設定する 

            If pWaitFlag = False Then Exit Function

            waitTime = Now
            waitTime = waitTime.AddSeconds(pTime / 1000)



            Do
                ' In a Do...Loop Until, Continue Do goes to the Until test, so the deadline is
                ' still checked while no bytes arrive.
                If frmMainPanel.SerialPort1.BytesToRead = 0 Then Continue Do

                Dim dataIn As Integer
                Dim dataInByte As Byte()

                'データをすべて読み込む
                dataIn = frmMainPanel.SerialPort1.BytesToRead
                ' An upper bound of dataIn - 1 makes an array of exactly dataIn bytes.
                dataInByte = New Byte(dataIn - 1) {}
                frmMainPanel.SerialPort1.Read(dataInByte, 0, dataIn)

                ' Null characters are removed from the received bytes, before they are decoded as
                ' Shift-JIS into UTF-16 bytes (commands are sent in the system default encoding).
                Dim isByte = False
                dataInByte = IfNeedDeletedNullCharStringInIsDALSAVEL2GIVCommand(dataInByte, isByte)
                stArr2 = System.Text.Encoding.Convert(jisEncode, unicodeEncode, dataInByte)

                stReadData = stReadData + unicodeEncode.GetString(stArr2)
                If stReadData = "" Then Continue Do

                str1 = InStr(stReadData, "@")

                If str1 <= 0 Then Continue Do

                ' str2 is the CRLF position counted from the "@". For "xx@S1" & vbCrLf, str1 is 3
                ' and str2 is 4, so Mid(…, 3, 3) returns "@S1".
                str2 = InStr(Mid(stReadData, str1), vbCrLf)

                If str2 = 0 Then Continue Do

                stReadData = Mid(stReadData, str1, str2 - 1)

                mSendMessageRS = stReadData

                Exit Function
            Loop Until Now > waitTime

            ' Reached only when the deadline passes with no complete reply, so the function
            ' returns "".
            Console.WriteLine("mSendNessageRS TimeOut!")
            gTimeOutFlag = True

        Catch ex As Exception
            Console.WriteLine("SendMessageRS" & vbCrLf & ex.Message)
            mClose()
        End Try

    End Function

    ''' <summary>
    ''' Entry point for every command. In demo mode it echoes pMsg back as the reply. While
    ''' gTimeOutFlag is set it returns "". Otherwise it waits for gSendFlag to clear, sends over
    ''' serial or TCP with the timeout adjusted, and judges the reply.
    ''' </summary>
    Public Function mSendMessage(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer) As String
        'ASCII コードで送信する（半角）

        Dim lpTime As Integer
        Dim lpWait As Integer

        mSendMessage = ""

        Dim msg As String = ""

        Try

            ' In demo mode nothing is sent. Commands containing "@S" or "@IOS" are run through
            ' mCheckMessage as if the device had echoed them back.
            If stDemoFlag = True Then
                If InStr(pMsg, "@S") <> 0 Or InStr(pMsg, "@IOS") <> 0 Then
                    msg = pMsg
                    mCheckMessage(msg)
                    mSendMessage = msg
                    gTimeOutFlag = False
                    Console.WriteLine("Demo Mode - SendMassage:" & pMsg)
                Else
                    msg = pMsg
                    mSendMessage = msg
                    Console.WriteLine("Demo Mode - SendMassage:" & pMsg)
                End If
                Exit Function
            End If

            ' Once a timeout is recorded, calls return "" without sending. Of the paths here, only
            ' the demo branch above sets the flag back to False before this point.
            If gTimeOutFlag Then Exit Function

            lpWait = 0
            ' gSendFlag marks a send in progress. DoEvents lets queued UI events run while
            ' waiting. After 32765 passes the flag is forced clear and sending goes ahead.
            Do
                If gSendFlag = False Then
                    Exit Do
                End If
                lpWait = lpWait + 1
                If lpWait > 32765 Then
                    gSendFlag = False
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop

            gSendFlag = True

            ' DALSAVEL-64 units get an extra 5000 ms, so a pTime of 3000 waits 8000 ms.
            If InStr(stGIVMachineName, "DALSAVEL-64") Then
                lpTime = pTime + 5000
            Else
                lpTime = pTime
            End If

            ' True selects the serial port; False selects the TCP stream.
            If stConnectFlag Then
                msg = mSendMessageRS(pMsg, pWaitFlag, lpTime)
            Else
                msg = mSendMessageTCP(pMsg, pWaitFlag, lpTime)
            End If

            gSendFlag = False

            ' The first two branches act alike, so any non-empty reply counts as success. If pMsg
            ' is empty, InStr("", "") returns 1, so even an empty reply takes the first branch.
            If pWaitFlag Then
                If InStr(Mid(msg, 1, 4), Mid(pMsg, 1, 4)) Then
                    mCheckMessage(msg)
                    mSendMessage = msg
                    gTimeOutFlag = False
                ElseIf msg <> "" Then
                    mCheckMessage(msg)
                    mSendMessage = msg
                    gTimeOutFlag = False
                Else
                    ' An empty reply while DisConnectFlag is set returns "" without closing or
                    ' marking a timeout. Otherwise the status strip is updated, a timeout is
                    ' recorded and the connection is closed.
                    If DisConnectFlag Then Exit Function
                    mCheckMessage(msg)
                    mSendMessage = msg
                    ToolStripStatusSelect()
                    gTimeOutFlag = True
                    mClose()
                End If

            End If

        Catch ex As Exception
            Console.WriteLine("mSendMessage " & ex.Message)
        End Try

    End Function

#End Region

#Region "IPアドレス変換"
    Public Function mCheckSubNetMask(ByVal pSub1 As Integer, ByVal pSub2 As Integer, ByVal pSub3 As Integer, ByVal pSub4 As Integer) As Boolean
        Dim str(3) As Integer

        mCheckSubNetMask = False
        str(0) = pSub1
        str(1) = pSub2
        str(2) = pSub3
        str(3) = pSub4

        ' The >= tests treat any octet above 255 as 255.
        If str(0) >= 255 Then
            If str(1) >= 255 Then
                If str(2) >= 255 Then
                    Select Case str(3)
                        Case 0, 128, 192, 224, 240, 248, 252, 254
                            mCheckSubNetMask = True
                        Case Else

                    End Select
                Else
                    Select Case str(2)
                        Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                            If str(3) <> 0 Then Exit Function
                            mCheckSubNetMask = True
                        Case Else

                    End Select
                End If
            Else
                Select Case str(1)
                    Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                        If str(2) = 0 And str(3) = 0 Then
                            mCheckSubNetMask = True
                        End If
                    Case Else

                End Select
            End If
        Else
            Select Case str(0)
                Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                    If str(1) = 0 And str(2) = 0 And str(3) = 0 Then
                        mCheckSubNetMask = True
                    End If
                Case Else

            End Select
        End If

    End Function

    ''' <summary>
    ''' Rejects only the all-255 and all-zero addresses. Any other combination returns True,
    ''' out-of-range octets included.
    ''' </summary>
    Public Function mCheckIP(ByVal pTxIP1 As Integer, ByVal pTxIP2 As Integer, ByVal pTxIP3 As Integer, ByVal pTxIP4 As Integer) As Boolean

        mCheckIP = False

        Try
            If pTxIP1 = 255 And pTxIP2 = 255 And pTxIP3 = 255 And pTxIP4 = 255 Then
                Exit Function
            End If

            If pTxIP1 = 0 And pTxIP2 = 0 And pTxIP3 = 0 And pTxIP4 = 0 Then
                Exit Function
            End If

            mCheckIP = True
        Catch ex As Exception
            Console.WriteLine("mCheckIP " & ex.Message)
        End Try

    End Function
#End Region

#Region "出力Board名称"
    Public Function mSetOutputBoard(ByVal pValue As Integer) As String

        ' DALSAVEL2 units use their own board code table.
        If IsDALSAVEL2Series() Then
            Return mSetOutputBoardInDALSAVEL2(pValue)
        End If

        Return mSetOutputBoardInNormal(pValue)

    End Function

    ''' <summary>
    ''' Input-side counterpart of mSetOutputBoard, choosing the DALSAVEL2 table or the normal table.
    ''' </summary>
    Public Function SetInputBoard(ByVal pValue As Integer) As String

        If IsDALSAVEL2Series() Then
            Return SetInputBoardInDALSAVEL2(pValue)
        End If

        Return SetInputBoardInNormal(pValue)

    End Function

    Public Function mSetOutputBoardInNormal(ByVal pValue As Integer) As String

        Select Case pValue
            Case 0
                Return "---"
            Case 1
                Return My.Resources.STR_DIGITAL
            Case 2
                Return My.Resources.STR_HDC
            Case 3
                Return My.Resources.STR_OPT
            Case 4
                Return My.Resources.STR_DEGITALSC
            Case 5
                Return My.Resources.STR_HDCSC
            Case 6
                Return My.Resources.STR_OPTSC
            Case Else
                Return "---"
        End Select

    End Function

    Public Function SetInputBoardInNormal(ByVal pValue As Integer) As String

        Select Case pValue
            Case 0
                Return "---"
            Case 1
                Return My.Resources.STR_DIGITAL
            Case 2
                Return My.Resources.STR_HDC
            Case 3
                Return My.Resources.STR_OPT
            Case 4
                Return My.Resources.STR_SDI
            Case Else
                Return "---"
        End Select

    End Function


    ''' <summary>
    ''' Code 3 is not listed in this table, so it falls through to "---" like every other unlisted
    ''' code.
    ''' </summary>
    Public Function mSetOutputBoardInDALSAVEL2(ByVal pValue As Integer) As String

        Select Case pValue
            Case 0
                Return "---"

            Case 1
                Return My.Resources._4K30HDMIOrDVI
            Case 2
                Return My.Resources._4K30HDBaseT
            Case 4
                Return My.Resources.HDMIOrDVIScanConvert
            Case 5
                Return My.Resources.HDBaseTScanConvert

            Case 101
                Return My.Resources._4K60HDMIOrDVI
            Case 102
                Return My.Resources._4K60HDBaseT
            Case 104
                Return My.Resources._4K60HDMIOrDVIScanConvert
            Case 105
                Return My.Resources._4K60HDBaseTScanConvert

            Case 106
                Return My.Resources.MultiWindowBoard
            Case 107
                Return My.Resources.SDI12GBoard
            Case 108
                Return My.Resources.SDVoEBoard
            Case Else
                Return "---"
        End Select

    End Function

    Public Function SetInputBoardInDALSAVEL2(ByVal pValue As Integer) As String

        Select Case pValue
            Case 0
                Return "---"

            Case 1
                Return My.Resources._4K30HDMIOrDVI
            Case 2
                Return My.Resources._4K30HDBaseT
            Case 4
                Return My.Resources._3G_SDI

            Case 101
                Return My.Resources._4K60HDMIOrDVI
            Case 102
                Return My.Resources._4K60HDBaseT
            Case 104
                Return My.Resources.SDI12GBoard
            Case 108
                Return My.Resources.SDVoEBoard
            Case Else
                Return "---"
        End Select

    End Function

#End Region

#Region "Audio board"
    ''' <summary>
    ''' Every branch returns a String, even though the declared type is Object.
    ''' </summary>
    Public Function SetAudioBoard(ByVal pValue As Integer) As Object
        Select Case pValue
            Case 0
                Return "---"
            Case 1
                Return My.Resources.AnalogAudioInOut4
            Case 2
                Return My.Resources.AnalogAudioOut12
            Case 3
                Return My.Resources.DanteInOut64
            Case Else
                Return "---"
        End Select
    End Function
#End Region

#Region "差分記憶"
    ''' <summary>
    ''' pDiffFlag is ByRef, so the caller's variable is cleared. The button's Enabled state follows
    ''' the flag, and Refresh repaints it at once.
    ''' </summary>
    Public Sub mClearDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As System.Windows.Forms.Button)

        pDiffFlag = False
        pButton.Enabled = False
        pButton.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the caller's flag and enables the button, the reverse of mClearDiffFlag.
    ''' </summary>
    Public Sub mSetDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As System.Windows.Forms.Button)

        pDiffFlag = True
        pButton.Enabled = True
        pButton.Refresh()

    End Sub
#End Region

#Region "半角か全角か調べる"
    'PIintChktype
    '0 : TopchktypeNonZenChk
    '1 : BttomZenChk
    Public Function Chk_HanZenString(ByVal PIstrChkstr As String, ByVal PIintChktype As Integer) As Long

        ' Returns the 1-based position of the first character that takes one byte in Shift_JIS
        ' when PIintChktype is 0, or of the first multi-byte character when it is 1. It returns 0
        ' when no such character exists or for any other type value. For example, "ＡB" with type 0
        ' returns 2.
        Dim WKintloopcnt As Long
        Dim WKintchklen As Long
        Dim WKstrtest As String

        Dim jisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Chk_HanZenString = 0

        Try

            WKintchklen = PIstrChkstr.Length

            For WKintloopcnt = 1 To WKintchklen

                WKstrtest = Mid$(PIstrChkstr, WKintloopcnt, 1)

                ' Each character is measured on its own, so its Shift_JIS byte count decides
                ' half-width versus full-width.
                If jisEnc.GetByteCount(WKstrtest) = 1 Then
                    '半角    
                    If PIintChktype = 0 Then
                        Chk_HanZenString = WKintloopcnt
                        Exit For
                    End If
                Else
                    '全角
                    If PIintChktype = 1 Then
                        Chk_HanZenString = WKintloopcnt
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            Console.WriteLine("Chk_HanZenString " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Removes trailing half-width spaces only; leading spaces and full-width spaces stay. "ab  "
    ''' gives "ab", and an empty or all-space memo gives "".
    ''' </summary>
    Public Function mMemoSpaceCute(ByVal pMemo As String) As String
        Dim i As Integer
        Dim lp As Integer

        mMemoSpaceCute = ""

        Try
            ' lp stays 0 when every character is a space, which selects the empty result below.
            For i = Len(pMemo) To 1 Step -1
                If Mid(pMemo, i, 1) <> " " Then
                    lp = i
                    Exit For
                End If
            Next
            If lp = 0 Then
                mMemoSpaceCute = ""
            Else
                mMemoSpaceCute = Mid(pMemo, 1, lp)
            End If
        Catch ex As Exception
            Console.WriteLine("mMemoSpaceCute " & ex.Message)
        End Try

    End Function

#End Region

#Region "入出力チェック"
    ''' <summary>
    ''' Input channels are grouped four per board slot, and a slot value above 0 means the channel
    ''' is usable.
    ''' </summary>
    Public Function mChkInCh(ByVal pCh As Integer) As Boolean

        mChkInCh = False
        ' Channels 1–4 map to index 0 and 5–8 to index 1. Fix truncates toward zero, so channel 0
        ' gives Fix(-0.25) = 0 and also reads index 0.
        If gStatus.InWearing(Fix((pCh - 1) / 4)) > 0 Then
            mChkInCh = True
        End If

    End Function

    Public Function mChkOutCh(ByVal pCh As Integer) As Boolean

        mChkOutCh = False
        If gStatus.OutWearing(Fix((pCh - 1) / 4)) > 0 Then
            mChkOutCh = True
        End If

    End Function

    ''' <summary>
    ''' True only when both the input slot and the output slot are populated.
    ''' </summary>
    Public Function mChkInOutCh(ByVal pInCh As Integer, ByVal pOutCh As Integer) As Boolean
        mChkInOutCh = False
        If mChkInCh(pInCh) Then
            If mChkOutCh(pOutCh) Then mChkInOutCh = True
        End If
    End Function
#End Region

#Region "出力取得"

    ''' <summary>
    ''' Gives the routing text for one output in preset memory pMemoryNo: video when pVideoAudioFlag
    ''' is 0, audio for any other value. It returns "---" when the output slot is empty, BoadSetFlag
    ''' is False, or the routed input's slot is empty. A positive route returns the input's name, or
    ''' STR_IN plus the number when the name is empty (route 3 gives STR_IN &amp; "3"). Zero returns
    ''' STR_OFF. A negative route returns STR_NO_CONTROL only if pNoControl is True.
    ''' </summary>
    Public Function mDisplayOutput(ByVal pVideoAudioFlag As Integer, ByVal pNo As Integer, ByVal pMemoryNo As Integer, ByVal pNoControl As Boolean) As String

        mDisplayOutput = "---"

        If mChkOutCh(pNo) = False Then Exit Function

        If BoadSetFlag(pNo) = False Then Exit Function

        Dim lpData As Integer

        If pVideoAudioFlag = 0 Then
            lpData = gMemory(pMemoryNo).Output(pNo - 1).Video
        Else
            lpData = gMemory(pMemoryNo).Output(pNo - 1).Audio
        End If

        ' Routes are 1-based input numbers, which is why the name index subtracts 1.
        If lpData > 0 Then
            If mChkInCh(lpData) = False Then Exit Function
            Dim lpStr As String = stName(NAME_INPUT_START + lpData - 1)
            If Len(lpStr) Then
                mDisplayOutput = lpStr
            Else
                mDisplayOutput = My.Resources.STR_IN & lpData
            End If
        ElseIf lpData = 0 Then
            mDisplayOutput = My.Resources.STR_OFF
        Else
            If pNoControl Then
                mDisplayOutput = My.Resources.STR_NO_CONTROL
            End If
        End If

    End Function

    ''' <summary>
    ''' Uses the stored input name, falling back to the channel number as text when the name is
    ''' empty or Nothing.
    ''' </summary>
    Public Function mDisplayInputLabel(ByVal pNo As Integer) As String
        Dim lpStr As String

        lpStr = stName(NAME_INPUT_START + pNo - 1)

        If Len(lpStr) Then
            mDisplayInputLabel = lpStr
        Else
            mDisplayInputLabel = CStr(pNo)
        End If

    End Function

    Public Function mDisplayOutputLabel(ByVal pNo As Integer) As String
        Dim lpStr As String

        lpStr = stName(NAME_OUTPUT_START + pNo - 1)

        If Len(lpStr) Then
            mDisplayOutputLabel = lpStr
        Else
            mDisplayOutputLabel = CStr(pNo)
        End If

    End Function


#End Region

#Region "空白が含まれていたら値を戻す"
    ''' <summary>
    ''' A non-numeric entry is replaced by the control's current Value. Str adds a leading space for
    ''' non-negative numbers.
    ''' </summary>
    Public Sub mNumericUpDownLostFocus(ByRef pNumericUpDown As System.Windows.Forms.NumericUpDown)

        '全角や半角に関わらず数値のみをチェック
        If IsNumeric(pNumericUpDown.Text) = False Then
            pNumericUpDown.Text = Str(pNumericUpDown.Value)
        End If

    End Sub
#End Region

#Region "Power"
    ''' <summary>
    ''' True enables the preset, channel and cross-point controls, and shows the power-on message
    ''' unless any gStatus.Power entry is -1. False shows the power-off message, hides and disables
    ''' those controls, and closes the LED view.
    ''' </summary>
    Private Sub mPowerVisible(ByVal pMode As Boolean)


        With frmMainPanel
            If pMode Then
                '起動
                If gStatus.Power.Contains(-1) = False Then
                    '電源状態の表示
                    mToolStripStatusMsg(Color.Blue, My.Resources.STR000)
                End If

                .pnlLoadPresetMemory.Enabled = True
                .grpAll.Enabled = True
                .lblCrossPointEx.Visible = True
                .grdChannel.Visible = True
                .btnCrossPoint.Enabled = True
            Else
                '終了
                mToolStripStatusMsg(Color.Blue, My.Resources.STR_POWEROFF)

                .pnlLoadPresetMemory.Enabled = False
                .grpAll.Enabled = False
                .lblCrossPointEx.Visible = False
                .grdChannel.Visible = False

                ' The LED view is closed through mfrmLedViewClose, its open flag is cleared, and
                ' then the form itself is closed.
                mfrmLedViewClose()
                stfrmLedView = False
                frmLEDView.Close()

                .btnCrossPoint.Enabled = False
            End If
        End With

    End Sub
#End Region


End Module

Imports System.Data
Imports System.IO          'File,Directoryを扱う場合に必要
Imports System.Drawing.Imaging
Imports System.Security.AccessControl
Imports System.Text
Imports BRIVIRIOFlux

Partial Friend Module Module1

    '往復制御用TCP変数

    'シリアル設定

    Public Sub mCloseRS()
        ' Closes the serial port only when it is open, so calling this twice does nothing the
        ' second time.
        If frmMainPanel.SerialPort1.IsOpen Then
            frmMainPanel.SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Waits for a send in progress to end, then closes whichever link is in use. The wait counts
    ''' 1001 passes of the message pump rather than time, and closes even if gSendFlag is still set.
    ''' </summary>
    Public Sub mClose()

        Dim pCnt As Integer

        For pCnt = 0 To 1000
            If gSendFlag = False Then Exit For
            System.Windows.Forms.Application.DoEvents()
        Next pCnt

        ' stConnectFlag True means the serial link, False means TCP; the same flag picks the path
        ' in mSendMessageBackup.
        If stConnectFlag = True Then
            mCloseRS()
        Else
            mCloseTCP()
        End If

    End Sub

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function CheckMsgBitmap(pRecvMsg As String) As Integer

        ' Returns 0 when none of the texts is in the reply. The checks run in order, and the first
        ' text found shows its message box and gives 1 for success or -1 to -4 for the errors.
        CheckMsgBitmap = 0

        Try
            Console.WriteLine("CheckMsgBitmap =  pRecvMsg=" & pRecvMsg)
            'チェック
            If InStr(pRecvMsg, "Bitmap update complete") <> 0 Then
                MsgBox(My.Resources.STR024, vbInformation)
                CheckMsgBitmap = 1
            ElseIf InStr(pRecvMsg, "File size error") <> 0 Then
                MsgBox(My.Resources.STR025, vbCritical)
                CheckMsgBitmap = -1
            ElseIf InStr(pRecvMsg, "File format error") <> 0 Then
                MsgBox(My.Resources.STR026, vbCritical)
                CheckMsgBitmap = -2
            ElseIf InStr(pRecvMsg, "Memory allocate error") <> 0 Then
                MsgBox(My.Resources.STR027, vbCritical)
                CheckMsgBitmap = -3
            ElseIf InStr(pRecvMsg, "Time out") <> 0 Then
                MsgBox(My.Resources.STR028, vbCritical)
                CheckMsgBitmap = -4
            End If

        Catch ex As Exception
            Console.WriteLine("CheckMsgBitmap Error !!! =  " & ex.Message & " RecvMsg=" & pRecvMsg)
        End Try

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Sub mTime(ByVal psec As Double)

        ' Busy-waits for psec seconds while pumping window messages, so other event handlers,
        ' timers included, can run before it returns.
        Dim currentTime As DateTime
        Dim EndTime As DateTime

        currentTime = DateTime.Now
        EndTime = currentTime.AddSeconds(psec)

        Do
            System.Windows.Forms.Application.DoEvents()
        Loop While DateTime.Now() <= EndTime

    End Sub

    ''' <summary>
    ''' Resets the runtime state to start-up defaults. Demo mode is on, which makes
    ''' mSendMessageBackup return "" at once, and the serial link is selected.
    ''' </summary>
    Public Sub mWorkClearData()

        Dim pCnt As Integer

        stPowerOption = False
        gfrmLedView = False

        stGIVMachineName = ""

        gBusyFlag = False
        gRpmFlag = False
        gTimeOutFlag = False
        gGIVFlag = False

        stDemoFlag = True

        stConnectFlag = True
        stComPortNo = 0
        gSwitchingMode = 0
        stPasswardFlag = False
        stSetPassWardFlag = False
        ' Indexes 0 to 290 give 291 check flags, and 0 to 512 give 513 names; the save, read, load
        ' and format routines use the same bounds.
        For pCnt = 0 To 290
            stCheck(pCnt) = True
        Next pCnt

        For pCnt = 0 To 512
            stName(pCnt) = ""
        Next pCnt

        ' The title name is set after the clear, so it is the only name that is not empty.
        stName(NAME_TITLE) = My.Resources.STR_MAIN_PANEL

        stClient = Nothing
        stns = Nothing

    End Sub

    Public Sub mSaveMe()

        Dim pCnt As Integer
        Dim pWorkPassWard As String

        ' The stored password is a four-digit random prefix followed by stPassWard. mReadMe takes
        ' four characters from position 5, e.g. 4821 & "1234" gives "48211234", which reads back
        ' as "1234".
        pWorkPassWard = GetRandom() & stPassWard
        My.Settings.Passward = pWorkPassWard
        My.Settings.PasswardFlag = stPasswardFlag

        My.Settings.ConnectFlag = stConnectFlag
        My.Settings.ComPortNo = stComPortNo
        My.Settings.ComPortConfigNo = stPortConfigNo
        My.Settings.IP1 = stIP(0)
        My.Settings.IP2 = stIP(1)
        My.Settings.IP3 = stIP(2)
        My.Settings.IP4 = stIP(3)
        My.Settings.PortNo = stPortNo

        ' & binds looser than +, so the keys run NAME1 to NAME513 for indexes 0 to 512.
        For pCnt = 0 To 512
            My.Settings("NAME" & pCnt + 1) = stName(pCnt)
        Next pCnt

        For pCnt = 0 To 290
            My.Settings("FLAG" & pCnt + 1) = stCheck(pCnt)
        Next pCnt
        My.Settings.CommonSettingFlag = stCommonSettingFlag
        My.Settings.CommonAppDataFolder = stCommonAppDataFolder
        My.Settings.InitFlag = stInitFlag
        My.Settings.SwitchingMode = gSwitchingMode
        My.Settings.MaxLength = 12.0F

        ' This is the same field the @G+S and @S+S replies write, so the last mode reported by the
        ' unit is what gets saved.
        My.Settings.TransmissionModeSetting = gPort.ComPort.Mode

    End Sub

    Public Sub mReadMe()

        Dim pCnt As Integer

        ' Skips the four-digit prefix that mSaveMe wrote and keeps four characters.
        stPassWard = Mid(My.Settings.Passward, 5, 4)
        stPasswardFlag = My.Settings.PasswardFlag

        stConnectFlag = My.Settings.ConnectFlag
        stComPortNo = My.Settings.ComPortNo
        stPortConfigNo = My.Settings.ComPortConfigNo
        stIP(0) = My.Settings.IP1
        stIP(1) = My.Settings.IP2
        stIP(2) = My.Settings.IP3
        stIP(3) = My.Settings.IP4
        stPortNo = My.Settings.PortNo

        ' Reads NAME1 to NAME513 and FLAG1 to FLAG291 back into the indexes mSaveMe wrote them
        ' from.
        For pCnt = 0 To 512
            stName(pCnt) = My.Settings("NAME" & pCnt + 1)
        Next pCnt

        For pCnt = 0 To 290
            stCheck(pCnt) = My.Settings("FLAG" & pCnt + 1)
            Console.WriteLine("FLAG" & pCnt + 1)
        Next pCnt

        Console.WriteLine(My.Settings("FLAG" & DISPLAY_ALLSETTINGS_SAVE))

        stCommonSettingFlag = My.Settings.CommonSettingFlag
        stCommonAppDataFolder = My.Settings.CommonAppDataFolder
        stInitFlag = My.Settings.InitFlag
        gSwitchingMode = My.Settings.SwitchingMode

        ' Restores the transmission mode that mSaveMe stored.
        gPort.ComPort.Mode = My.Settings.TransmissionModeSetting

    End Sub

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function GetVisibleRow() As Integer

        ' Checks the flags from index 64 on, one per output, and returns the 1-based number of the
        ' first that is True, or 1 if none is. Flags 64 and 65 False with 66 True give 3.
        Dim pCnt As Integer

        GetVisibleRow = 1
        For pCnt = 0 To gOutputChannelMax - 1
            If stCheck(pCnt + 64) = True Then
                GetVisibleRow = pCnt + 1
                Exit For
            End If
        Next pCnt

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Sub mToolStripStatusMsg(pColor As Color, pMsg As String)


        frmMainPanel.ToolStripStatusLabel1.ForeColor = pColor
        frmMainPanel.ToolStripStatusLabel1.Text = pMsg
        ' Refresh repaints the strip at once, so the message shows even while a long loop keeps
        ' the UI busy.
        frmMainPanel.StatusStrip1.Refresh()


    End Sub

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function GetRandom() As Integer

        ' A new Random on each call; Next with an exclusive upper bound gives 1000 to 9998, so the
        ' result always has four digits.
        Dim pRandom As New Random
        GetRandom = pRandom.Next(1000, 9999)

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mGetRestoreReadLineCount(pFilename As String) As Integer
        ' Returns the first field of the file's first line plus one, or 0 for an empty file name.
        Dim pResult As String
        Dim pArray(64) As String

        mGetRestoreReadLineCount = 0
        pResult = ""

        If pFilename <> "" Then

            Dim sr As New StreamReader(pFilename, System.Text.Encoding.GetEncoding("shift_jis"))
            pResult = sr.ReadLine()
            sr.Close()
            ' A header is put ahead of the line so that mGetParamString splits it like a reply. A
            ' first line of "120,..." gives 121.
            mGetParamString("@XXX," & pResult, pArray)
            mGetRestoreReadLineCount = Val(pArray(0)) + 1
        End If

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mLoadFileMe(pFileName As String) As Boolean

        Dim file As StreamReader
        Dim pCnt As Integer

        mLoadFileMe = False

        Try

            ' A missing file is first written from the current values and opened to the Users
            ' group, so the read below always finds a file.
            If Dir(pFileName, FileAttribute.Normal) = "" Then
                mSaveFileMe(pFileName)
                mAddFileSecurity(pFileName, "Users", FileSystemRights.FullControl, AccessControlType.Allow)
            End If

            file = New StreamReader(pFileName, System.Text.Encoding.GetEncoding("shift_jis"))

            ' Skips the header line. The lines that follow must come in the order mSaveFileMe
            ' writes them: connect flag, COM port, port configuration, four IP parts, port number,
            ' 513 names, 291 flags, switching mode.
            file.ReadLine()

            ' Str writes a leading space before non-negative numbers, and Val skips it on reading.
            If CInt(Val(file.ReadLine)) = 1 Then stConnectFlag = True Else stConnectFlag = False
            stComPortNo = Val(file.ReadLine)
            stPortConfigNo = Val(file.ReadLine)

            For pCnt = 0 To 3
                stIP(pCnt) = Val(file.ReadLine)
            Next pCnt
            stPortNo = Val(file.ReadLine)

            For pCnt = 0 To 512
                stName(pCnt) = file.ReadLine
            Next pCnt

            For pCnt = 0 To 290
                ' Only an exact "1" sets a flag; any other line, including Nothing past the end of
                ' the file, clears it.
                If file.ReadLine = "1" Then

                    stCheck(pCnt) = True
                Else
                    stCheck(pCnt) = False
                End If
            Next pCnt

            gSwitchingMode = Val(file.ReadLine)

            file.Close()

            ' True only when every line was read; any exception is logged and the function returns
            ' False.
            mLoadFileMe = True
        Catch ex As Exception
            Console.Write("mLoadFileMe Error !!! pFileName=" & pFileName & " " & ex.Message)
        End Try

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Sub mSaveFileMe(pFileName As String)

        Dim file As StreamWriter
        Dim pCnt As Integer


        Try

            ' An empty file name writes nothing.
            If Len(pFileName) = 0 Then Exit Sub
            ' False for append means an existing file is overwritten, not extended.
            file = New StreamWriter(pFileName, False, System.Text.Encoding.GetEncoding("shift_jis"))

            file.Write("MATRIX-A SERIES,1.00" & vbCrLf)

            If stConnectFlag = True Then
                file.Write("1" & vbCrLf)
            Else
                file.Write("0" & vbCrLf)
            End If

            file.Write(Str(stComPortNo) & vbCrLf)
            file.Write(Str(stPortConfigNo) & vbCrLf)

            file.Write(Str(stIP(0)) & vbCrLf)
            file.Write(Str(stIP(1)) & vbCrLf)
            file.Write(Str(stIP(2)) & vbCrLf)
            file.Write(Str(stIP(3)) & vbCrLf)

            file.Write(Str(stPortNo) & vbCrLf)

            For pCnt = 0 To 512
                file.Write(stName(pCnt) & vbCrLf)
            Next

            For pCnt = 0 To 290
                If stCheck(pCnt) = True Then
                    file.Write("1" & vbCrLf)
                Else
                    file.Write("0" & vbCrLf)
                End If
            Next pCnt
            file.Write(Str(gSwitchingMode) & vbCrLf)

            file.Close()

        Catch ex As Exception
            Console.Write("mLoadFileMe Error !!! pFileName=" & pFileName & " " & ex.Message)
        End Try

    End Sub

    '///////////////////////////////////////////////////////////////////////////////////

    Public Sub mFormatMe()

        ' Resets names, check flags, the common-folder setting and switching mode to defaults,
        ' then stores them through mSaveMe.
        Dim pCnt As Integer

        Try

            'Name/Bitmap
            For pCnt = 0 To 512
                stName(pCnt) = ""
            Next pCnt
            stName(NAME_TITLE) = My.Resources.STR_MAIN_PANEL

            For pCnt = 0 To 290
                stCheck(pCnt) = True
            Next pCnt
            ' Every flag is set True first, then the switching-mode display flag alone is turned
            ' off.
            stCheck(DISPLAY_SWITCHING_MODE) = False

            stCommonSettingFlag = False
            stCommonAppDataFolder = ""

            stPasswardFlag = False

            gSwitchingMode = 0

            mSaveMe()

        Catch ex As Exception
            Console.Write("mLoadFileMe Error !!! " & ex.Message)
        End Try

    End Sub

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mAddFileSecurity(fileName As String, account As String, rights As System.Security.AccessControl.FileSystemRights, controlType As System.Security.AccessControl.AccessControlType)

        ' Returns False unless the rule was added and written back.
        mAddFileSecurity = False

        Try

            ' Reads the file's access list, appends an allow or deny rule for the account, and
            ' writes the list back.
            Dim fs As System.Security.AccessControl.FileSecurity = System.IO.File.GetAccessControl(fileName)
            Dim rule As New System.Security.AccessControl.FileSystemAccessRule(account, rights, controlType)
            fs.AddAccessRule(rule)
            System.IO.File.SetAccessControl(fileName, fs)
            mAddFileSecurity = True
        Catch ex As Exception
            Console.Write("mAddFileSecurity Error !!! filename=" & fileName & " " & ex.Message)
        End Try
    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mSendMessageBackup(pMsg As String) As String

        ' One exchange for backup use. It returns "" in demo mode or while gTimeOutFlag is set.
        ' Otherwise it waits for a send in progress, opens the link, sends over serial or TCP,
        ' then closes.
        Dim pCnt As Integer

        mSendMessageBackup = ""

        Try

            If stDemoFlag = True Then Exit Function
            If gTimeOutFlag = True Then Exit Function

            pCnt = 0
            Do
                If gSendFlag = False Then Exit Do
                pCnt += 1
                ' After 1000 passes the flag is cleared here and the send goes ahead anyway.
                If pCnt > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop

            mOpen()
            ' gSendFlag marks the link busy, so mClose and other callers wait while the exchange
            ' runs.
            gSendFlag = True

            If stConnectFlag = True Then
                mSendMessageBackup = mSendMessageRSBackup(pMsg)
            Else
                mSendMessageBackup = mSendMessageTCPBackup(pMsg)
            End If

            gSendFlag = False
            mClose()

            ' Reached only when no exception was thrown; the Catch skips this and the lines above
            ' it.
            gTimeOutFlag = False

        Catch ex As Exception

            Console.WriteLine("mSendMessageBackup " & ex.Message)

        End Try

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mSendMessageRSBackup(pMsg As String) As String

        Dim pCnt As Integer
        Dim pWork() As Byte
        Dim pStart As Integer
        Dim pEnd As Integer
        Dim wSjis As Encoding = Encoding.GetEncoding("shift-jis")
        Dim wUtf8 As Encoding = Encoding.Unicode
        Dim TempTime As DateTime

        Dim pByte() As Byte
        Dim pBufferSJIS() As Byte
        Dim pBuffer As Integer
        Dim pRecvMsg As String

        Dim pRetryCount As Integer

        pRetryCount = 0
        Do

            mSendMessageRSBackup = ""

            ' COM port 0 means no port is chosen, and the function returns "".
            If stComPortNo = 0 Then
                Exit Do
            End If

            ' The 60-second timeouts cover the blocking Read and Write calls; the loops below keep
            ' their own time limits.
            frmMainPanel.SerialPort1.ReadTimeout = 60000
            frmMainPanel.SerialPort1.WriteTimeout = 60000
            pRecvMsg = ""
            Try

                If frmMainPanel.SerialPort1.IsOpen = False Then frmMainPanel.SerialPort1.Open()

                ' For ten seconds any bytes already arriving are read and thrown away, so earlier
                ' output is not taken as the reply. This loop always runs the full ten seconds.
                TempTime = DateTime.Now
                TempTime = TempTime.AddSeconds(10)       'システム待機ループ
                Do
                    System.Windows.Forms.Application.DoEvents()
                    If (DateTime.Now() > TempTime) Then Exit Do
                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        pBuffer = frmMainPanel.SerialPort1.BytesToRead
                        ReDim pByte(pBuffer - 1)
                        frmMainPanel.SerialPort1.Read(pByte, 0, pBuffer)
                    End If
                Loop

                Dim SendByte() As Byte

                SendByte = System.Text.Encoding.Default.GetBytes(pMsg & vbCrLf)
                frmMainPanel.SerialPort1.Write(SendByte, 0, SendByte.Length)

                ' Waits up to 180 seconds for the reply.
                TempTime = DateTime.Now
                TempTime = TempTime.AddSeconds(180)       '3分
                Do
                    System.Windows.Forms.Application.DoEvents()
                    If (DateTime.Now() > TempTime) Then Exit Do
                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        pBuffer = frmMainPanel.SerialPort1.BytesToRead
                        ReDim pByte(pBuffer - 1)
                        frmMainPanel.SerialPort1.Read(pByte, 0, pBuffer)
                        ' The incoming bytes are converted from Shift_JIS to UTF-16 and added to
                        ' the text received so far.
                        pBufferSJIS = Encoding.Convert(wSjis, wUtf8, pByte)
                        pRecvMsg = pRecvMsg & wUtf8.GetString(pBufferSJIS)

                        If pRecvMsg <> "" Then
                            'エラーメッセ－ジチェック
                            pStart = InStr(pRecvMsg, "@")
                            If pStart > 0 Then
                                pEnd = InStr(Mid(pRecvMsg, pStart), vbCr)
                                If pEnd <> 0 Then
                                    pRecvMsg = Mid(pRecvMsg, pStart, pEnd - 1)
                                    mSendMessageRSBackup = pRecvMsg
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                Loop

                Console.WriteLine("SendMessageRSBackup Recv" & pRecvMsg)

            Catch ex As Exception
                ' On an exception the link is closed and the send repeated. The third failure ends
                ' the loop, returning "".
                mClose()
                pRetryCount += 1
                If pRetryCount > 2 Then
                    Exit Do
                Else
                    Continue Do
                End If
            End Try
            ' Without an exception there is one pass only, even when no reply arrived.
            Exit Do
        Loop

    End Function

    '///////////////////////////////////////////////////////////////////////////////////

    Public Function mSendMessageTCPBackup(pMsg As String) As String

        Dim pIP As String
        Dim pByte(1024) As Byte
        Dim TempTime As DateTime
        Dim pRecvMsg As String

        Dim pResults As Integer

        mSendMessageTCPBackup = ""
        pRecvMsg = ""

        pIP = stIP(0) & "." & stIP(1) & "." & stIP(2) & "." & stIP(3)

        Try

            ' A stream that cannot be written is closed and reopened; if reopening fails, the
            ' function returns "".
            If stns.CanWrite = False Then
                mClose()
                If mOpen() = False Then
                    Exit Function
                End If
            End If

            If stns.CanWrite Then
                Dim SendByte() As Byte

                SendByte = System.Text.Encoding.Default.GetBytes(pMsg & vbCrLf)
                ' Each blocking Read may wait up to 120 seconds. A read that times out throws, and
                ' the Catch closes the link and returns "".
                stns.ReadTimeout = 120000
                stns.Write(SendByte, 0, SendByte.Length)
            End If

            TempTime = DateTime.Now
            TempTime = TempTime.AddSeconds(120)

            ' Reads until the text holds an "@" followed later by CRLF, or until 120 seconds have
            ' passed.
            Do
                If (DateTime.Now() > TempTime) Then Exit Do
                If stns.CanRead Then
                    pResults = stns.Read(pByte, 0, pByte.Length)
                    pRecvMsg = pRecvMsg & System.Text.Encoding.Default.GetString(pByte, 0, pResults)
                    If pRecvMsg <> "" Then
                        If InStr(pRecvMsg, "@") <> 0 AndAlso InStr(InStr(pRecvMsg, "@"), pRecvMsg, vbCrLf) <> 0 Then
                            ' Cuts from the first "@" to just before the CR after it: "@GBD,1" &
                            ' vbCrLf gives "@GBD,1".
                            pRecvMsg = Mid(pRecvMsg, InStr(pRecvMsg, "@"), InStr(InStr(pRecvMsg, "@"), pRecvMsg, vbCr) - InStr(pRecvMsg, "@"))
                            Console.WriteLine("SendMessageTCPBackup Recv:" & pRecvMsg & " " & Now())
                            Exit Do
                        End If
                    End If
                End If

            Loop

            ' If the time ran out first, whatever text has arrived is returned as it is, without
            ' trimming.
            mSendMessageTCPBackup = pRecvMsg

        Catch ex As Exception

            Console.WriteLine("SendMessageTCPBackup" & vbCrLf & ex.Message)
            mClose()
        End Try

    End Function

    '//////////////////////////////////////////////////////////////////////////////////

    Public Sub mSetComFormat()

        Try

            ' The entries are laid out so that index = first × 12 + (1 − second) × 6 + third × 2 +
            ' fourth, e.g. DataSet(2, 0, 1, 1) sits at 24 + 6 + 2 + 1 = 33.
            stComFormat(0).DataSet(0, 1, 0, 0)
            stComFormat(1).DataSet(0, 1, 0, 1)
            stComFormat(2).DataSet(0, 1, 1, 0)
            stComFormat(3).DataSet(0, 1, 1, 1)
            stComFormat(4).DataSet(0, 1, 2, 0)
            stComFormat(5).DataSet(0, 1, 2, 1)

            stComFormat(6).DataSet(0, 0, 0, 0)
            stComFormat(7).DataSet(0, 0, 0, 1)
            stComFormat(8).DataSet(0, 0, 1, 0)
            stComFormat(9).DataSet(0, 0, 1, 1)
            stComFormat(10).DataSet(0, 0, 2, 0)
            stComFormat(11).DataSet(0, 0, 2, 1)

            stComFormat(12).DataSet(1, 1, 0, 0)
            stComFormat(13).DataSet(1, 1, 0, 1)
            stComFormat(14).DataSet(1, 1, 1, 0)
            stComFormat(15).DataSet(1, 1, 1, 1)
            stComFormat(16).DataSet(1, 1, 2, 0)
            stComFormat(17).DataSet(1, 1, 2, 1)

            stComFormat(18).DataSet(1, 0, 0, 0)
            stComFormat(19).DataSet(1, 0, 0, 1)
            stComFormat(20).DataSet(1, 0, 1, 0)
            stComFormat(21).DataSet(1, 0, 1, 1)
            stComFormat(22).DataSet(1, 0, 2, 0)
            stComFormat(23).DataSet(1, 0, 2, 1)

            stComFormat(24).DataSet(2, 1, 0, 0)
            stComFormat(25).DataSet(2, 1, 0, 1)
            stComFormat(26).DataSet(2, 1, 1, 0)
            stComFormat(27).DataSet(2, 1, 1, 1)
            stComFormat(28).DataSet(2, 1, 2, 0)
            stComFormat(29).DataSet(2, 1, 2, 1)

            stComFormat(30).DataSet(2, 0, 0, 0)
            stComFormat(31).DataSet(2, 0, 0, 1)

            stComFormat(32).DataSet(2, 0, 1, 0)
            stComFormat(33).DataSet(2, 0, 1, 1)
            stComFormat(34).DataSet(2, 0, 2, 0)
            stComFormat(35).DataSet(2, 0, 2, 1)

            stComFormat(36).DataSet(3, 1, 0, 0)
            stComFormat(37).DataSet(3, 1, 0, 1)
            stComFormat(38).DataSet(3, 1, 1, 0)
            stComFormat(39).DataSet(3, 1, 1, 1)
            stComFormat(40).DataSet(3, 1, 2, 0)
            stComFormat(41).DataSet(3, 1, 2, 1)

            stComFormat(42).DataSet(3, 0, 0, 0)
            stComFormat(43).DataSet(3, 0, 0, 1)
            stComFormat(44).DataSet(3, 0, 1, 0)
            stComFormat(45).DataSet(3, 0, 1, 1)
            stComFormat(46).DataSet(3, 0, 2, 0)
            stComFormat(47).DataSet(3, 0, 2, 1)

        Catch ex As Exception
            Console.WriteLine("mSetComFormat Error = " & ex.Message)
        End Try

    End Sub

    '//////////////////////////////////////////////////////////////////////////////////

    Public Function mGetBaudRate(pBps As Integer, pDataBit As Integer, pParity As Integer, StopBit As Integer) As Integer

        ' A linear search returns the index of the first entry whose four fields all match, or 12
        ' when none does.
        Dim pCnt As Integer

        mGetBaudRate = 12

        For pCnt = 0 To stComFormat.Count - 1

            If pBps = stComFormat(pCnt).Bps AndAlso pDataBit = stComFormat(pCnt).DataBit AndAlso pParity = stComFormat(pCnt).Parity AndAlso StopBit = stComFormat(pCnt).StopBit Then
                mGetBaudRate = pCnt
                Exit For
            End If
        Next pCnt

    End Function

End Module

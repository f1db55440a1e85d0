' Shows device health in a maintenance window: power supplies, fans, input and output boards, an
' optional audio board, input signals and monitor outputs, each in its own grid. At load, Load*
' routines clear each grid and add one row per unit from gStatus. Display* routines later rewrite
' those same rows in place, so they rely on the row counts the load pass created. A timer then
' walks a step counter through one serial query per tick and redraws the matching grid on the UI
' thread after each good reply. The front power key value captured at load decides whether the
' board, input and monitor grids are shown and polled at all.
Option Explicit On
Imports BRIVIRIO
Imports System.ComponentModel

Public Class frmStatus
    ''' <summary>
    ''' Copy of gStatus.FrontPowerKey taken once at load. Zero here removes the first three tabs and
    ''' keeps the timer from polling boards, inputs and monitors. The Refresh button compares this
    ''' copy with the live value before redrawing those grids.
    ''' </summary>
    Private stFrontPowerkey As Integer
    ''' <summary>
    ''' 0 while the form is loading and 2 once load has finished; the OK button, the Refresh button
    ''' and the timer step all return early until it reads 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Index of the next timer step, 0 through 10. It moves forward only after a step's reply
    ''' arrives, and steps 2, 4, 6 and 8 reset it to 0 when the power key is off.
    ''' </summary>
    Private stCounter As Integer
    ''' <summary>
    ''' Number of per-channel queries a step must make; steps 7 and 9 advance once stValue reaches
    ''' it.
    ''' </summary>
    Private stTotal As Integer
    ''' <summary>
    ''' Zero-based channel for the next per-channel query in steps 7 and 9; with 8 inputs it runs 0
    ''' to 7 over eight ticks before step 8 starts.
    ''' </summary>
    Private stValue As Integer
    ''' <summary>
    ''' Busy flag set while a timer step runs, so a tick arriving meanwhile returns at once instead
    ''' of sending a second query.
    ''' </summary>
    Private TimerEventFlag As Boolean
    Delegate Sub SerialController(pMsg As String, pWaitFlag As Boolean, pTime As Integer)
    ''' <summary>
    ''' Parameterless callback passed to Invoke so grid updates run on the thread that owns the
    ''' form's controls.
    ''' </summary>
    Delegate Sub grdController()
    '
    Private Sub frmStatus_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        '閉じる
        Call Module1.mClose()
        '
        gTaskFlag(TASK_STATUS) = False
    End Sub
    ''' <summary>
    ''' Sends the power status query and rebuilds grdPower with one row per power unit only when the
    ''' reply contains the command text; after a failed reply the grid keeps whatever rows it had.
    ''' Value 0 shows the OK text, 1 the NG text in red, and anything else three dashes.
    ''' </summary>
    Private Sub LoadPower()
        '電源ステータス
        If InStr(mSendMessage("@GPS", True, 3000), "@GPS") Then
            With grdPower
                .Rows.Clear()
                Dim stStatus As String
                For i As Integer = 0 To gPowerMax - 1
                    Select Case gStatus.Power(i)
                        Case 0
                            stStatus = My.Resources.STR_OK
                        Case 1
                            stStatus = My.Resources.STR_NG
                        Case Else
                            stStatus = "---"
                    End Select
                    ' Str prefixes a space for positive numbers, so unit 1 is labelled " 1"; the
                    ' new row's index equals i because the grid was just cleared.
                    .Rows.Add(Str(i + 1), stStatus)
                    ' Both colours are set so an NG cell stays red when selected; IIf returns
                    ' Object, hence the CType back to Color.
                    grdPower.Item(1, i).Style.ForeColor = CType(IIf(gStatus.Power(i) = 1, Color.Red, Color.Black), Color)
                    grdPower.Item(1, i).Style.SelectionForeColor = CType(IIf(gStatus.Power(i) = 1, Color.Red, Color.Black), Color)
                Next
                .Refresh()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Updates the status column of the rows LoadPower created, without querying, so the grid needs
    ''' at least gPowerMax rows or Item(1, i) fails. Black is set as well as red so a unit that
    ''' recovers loses its red.
    ''' </summary>
    Private Sub DisplayPower()
        Dim stStatus As String
        '
        With grdPower
            For i As Integer = 0 To gPowerMax - 1
                Select Case gStatus.Power(i)
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                    Case Else
                        stStatus = "---"
                End Select
                '
                .Item(1, i).Value = stStatus
                grdPower.Item(1, i).Style.ForeColor = CType(IIf(gStatus.Power(i) = 1, Color.Red, Color.Black), Color)
                grdPower.Item(1, i).Style.SelectionForeColor = CType(IIf(gStatus.Power(i) = 1, Color.Red, Color.Black), Color)
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Fan counterpart of LoadPower: it queries, then rebuilds grdFan with number, status and
    ''' speed. The speed gets " rpm" only for statuses 0 and 1, so a fan reading status 1 at 1200
    ''' shows NG and "1200 rpm", both red; other statuses show dashes in both columns.
    ''' </summary>
    Private Sub LoadFan()
        '
        Dim stStatus, stRpm As String
        If InStr(mSendMessage("@GFS", True, 3000), "@GFS") Then
            With grdFan
                .Rows.Clear()
                For i As Integer = 0 To gFanMax - 1
                    Select Case gStatus.Fan(i).Status
                        Case 0
                            stStatus = My.Resources.STR_OK : stRpm = CStr(gStatus.Fan(i).rpm) & " rpm"
                        Case 1
                            stStatus = My.Resources.STR_NG : stRpm = CStr(gStatus.Fan(i).rpm) & " rpm"
                        Case Else
                            stStatus = "---" : stRpm = "---"
                    End Select
                    .Rows.Add(Str(i + 1), stStatus, stRpm)
                    grdFan.Item(1, i).Style.ForeColor = CType(IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black), Color)
                    grdFan.Item(1, i).Style.SelectionForeColor = CType(IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black), Color)
                    '
                    grdFan.Item(2, i).Style.ForeColor = grdFan.Item(1, i).Style.ForeColor
                    grdFan.Item(2, i).Style.SelectionForeColor = grdFan.Item(2, i).Style.ForeColor
                Next
                .Refresh()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Rewrites status and speed of the existing fan rows from gStatus with the same mapping and
    ''' colouring as LoadFan; it runs after a fresh fan reply from the timer or the Refresh button.
    ''' </summary>
    Private Sub DisplayFan()
        '
        Dim stStatus, stRpm As String
        '
        With grdFan
            For i As Integer = 0 To gFanMax - 1
                Select Case gStatus.Fan(i).Status
                    Case 0
                        stStatus = My.Resources.STR_OK : stRpm = CStr(gStatus.Fan(i).rpm) & " rpm"
                    Case 1
                        stStatus = My.Resources.STR_NG : stRpm = CStr(gStatus.Fan(i).rpm) & " rpm"
                    Case Else
                        stStatus = "---" : stRpm = "---"
                End Select
                '
                .Item(1, i).Value = stStatus
                .Item(2, i).Value = stRpm
                grdFan.Item(1, i).Style.ForeColor = CType(IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black), Color)
                grdFan.Item(1, i).Style.SelectionForeColor = CType(IIf(gStatus.Fan(i).Status = 1, Color.Red, Color.Black), Color)
                '
                grdFan.Item(2, i).Style.ForeColor = grdFan.Item(1, i).Style.ForeColor
                grdFan.Item(2, i).Style.SelectionForeColor = grdFan.Item(2, i).Style.ForeColor
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds grdInput with one row per input channel, and channels that mChkInCh rejects get
    ''' dashes in every column. Column 1 joins a signal type taken from the first character of
    ''' Status1 with a colour depth taken from its next two characters. So "H10" gives "HDMI HDCP
    ''' SUPPORT 30 bit/pixel", and "D" alone gives "DVI HDCP SUPPORT".
    ''' </summary>
    Private Sub LoadInput()
        Dim stStatus As String
        Dim stStatus3 As Object 'dalsavel1002hの拡張性のためにもStringに変えない。
        Dim i As Integer
        With grdInput
            .Rows.Clear()
            '
            For i = 0 To gInputChannelMax - 1
                If mChkInCh(i + 1) Then
                    ' Matching is case sensitive: lower-case letters select the HDCP-not-supported
                    ' text, and any unlisted character or an empty Status1 shows NO SIGNAL.
                    Select Case Mid(gStatus.Input(i).Status1, 1, 1)
                        Case "d"
                            stStatus = "DVI HDCP NOT SUPPORT"
                        Case "D"
                            stStatus = "DVI HDCP SUPPORT"
                        Case "h"
                            stStatus = "HDMI HDCP NOT SUPPORT"
                        Case "H"
                            stStatus = "HDMI HDCP SUPPORT"
                        Case "s"
                            stStatus = "SDI"
                        Case Else
                            stStatus = "NO SIGNAL"
                    End Select
                    '
                    If Len(gStatus.Input(i).Status1) = 3 Then
                        Select Case Mid(gStatus.Input(i).Status1, 2, 2)
                            Case "08"
                                stStatus = stStatus & " 24 bit/pixel"
                            Case "10"
                                stStatus = stStatus & " 30 bit/pixel"
                            Case "12"
                                stStatus = stStatus & " 36 bit/pixel"
                            Case Else
                                stStatus = ""
                        End Select
                    End If
                    ' When IsDALSAVEL2Series is true, Status3 is appended to the signal text and
                    ' Status4 fills column 3 in its place, so Status3 appears only once in the
                    ' row.
                    If (IsDALSAVEL2Series()) Then
                        stStatus = stStatus & " " & gStatus.Input(i).Status3
                    End If
                    ' IIf evaluates both arguments before choosing, so Status4 and Status3 are
                    ' both read whichever series is present.
                    stStatus3 = IIf(IsDALSAVEL2Series(), gStatus.Input(i).Status4, gStatus.Input(i).Status3)
                    ' Five cells are added even when column 4 is hidden; the load handler decides
                    ' that column's visibility afterwards.
                    .Rows.Add(mDisplayInputLabel(i + 1), stStatus, gStatus.Input(i).Status2, stStatus3, gStatus.Input(i).Status5)
                Else
                    .Rows.Add(mDisplayInputLabel(i + 1), "---", "---", "---", "---")
                End If
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Rewrites columns 1 to 4 of the existing input rows with the same rules as LoadInput. Rows
    ''' for channels that mChkInCh rejects are left untouched, so their load-time dashes remain.
    ''' </summary>
    Private Sub DisplayInput()
        Dim stStatus As String
        Dim stStatus3 As Object 'dalsavel1002hの拡張性のためにもStringに変えない。
        Dim i As Integer
        With grdInput
            For i = 0 To gInputChannelMax - 1
                If mChkInCh(i + 1) Then
                    Select Case Mid(gStatus.Input(i).Status1, 1, 1)
                        Case "d"
                            stStatus = "DVI HDCP NOT SUPPORT"
                        Case "D"
                            stStatus = "DVI HDCP SUPPORT"
                        Case "h"
                            stStatus = "HDMI HDCP NOT SUPPORT"
                        Case "H"
                            stStatus = "HDMI HDCP SUPPORT"
                        Case "s"
                            stStatus = "SDI"
                        Case Else
                            stStatus = "NO SIGNAL"
                    End Select
                    '
                    If Len(gStatus.Input(i).Status1) = 3 Then
                        Select Case Mid(gStatus.Input(i).Status1, 2, 2)
                            Case "08"
                                stStatus = stStatus & " 24 bit/pixel"
                            Case "10"
                                stStatus = stStatus & " 30 bit/pixel"
                            Case "12"
                                stStatus = stStatus & " 36 bit/pixel"
                            Case Else
                                stStatus = ""
                        End Select
                    End If
                    If (IsDALSAVEL2Series()) Then
                        stStatus = stStatus & " " & gStatus.Input(i).Status3
                    End If
                    stStatus3 = IIf(IsDALSAVEL2Series(), gStatus.Input(i).Status4, gStatus.Input(i).Status3)
                    '
                    .Item(1, i).Value = stStatus
                    .Item(2, i).Value = gStatus.Input(i).Status2
                    .Item(3, i).Value = stStatus3
                    .Item(4, i).Value = gStatus.Input(i).Status5
                End If
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Builds grdMonitor with a label, Status1 and Status2 per output channel. An empty Status1
    ''' puts dashes in both status cells and jumps past the Status2 check. An empty Status2 with a
    ''' non-empty Status1 leaves column 2 blank.
    ''' </summary>
    Private Sub LoadMonitor()
        Dim stStatus1, stStatus2 As String
        Dim i As Integer
        With grdMonitor
            .Rows.Clear()
            '
            For i = 0 To gOutputChannelMax - 1
                If mChkOutCh(i + 1) Then
                    'Status1
                    If gStatus.Monitor(i).Status1 <> "" Then
                        stStatus1 = gStatus.Monitor(i).Status1
                    Else
                        stStatus1 = "---"
                        stStatus2 = "---"
                        GoTo AddMonitorStatus
                    End If
                    'Status2
                    If gStatus.Monitor(i).Status2 <> "" Then
                        stStatus2 = gStatus.Monitor(i).Status2
                    Else
                        stStatus2 = ""
                    End If
                    '
AddMonitorStatus:
                    .Rows.Add(mDisplayOutputLabel(i + 1), stStatus1, stStatus2)
                Else
                    .Rows.Add(mDisplayOutputLabel(i + 1), "---", "---")
                End If
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Updates a single monitor row, pValue being the zero-based channel, and writes both statuses
    ''' as they are with no dash substitution. Nothing happens when mChkOutCh rejects pValue + 1.
    ''' </summary>
    Private Sub DisplayMonitor(pValue As Integer)
        If mChkOutCh(pValue + 1) Then
            With grdMonitor
                '
                grdMonitor.Item(1, pValue).Value = gStatus.Monitor(pValue).Status1
                grdMonitor.Item(2, pValue).Value = gStatus.Monitor(pValue).Status2
                .Refresh()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Updates every monitor row with the same dash and blank rules as LoadMonitor, using Continue
    ''' For where the load routine jumps to its label. Rows of channels that mChkOutCh rejects keep
    ''' their load-time dashes.
    ''' </summary>
    Private Sub DisplayMonitor()
        Dim i As Integer
        With grdMonitor
            For i = 0 To gOutputChannelMax - 1
                If mChkOutCh(i + 1) Then
                    'Status1
                    If gStatus.Monitor(i).Status1 <> "" Then
                        .Item(1, i).Value = gStatus.Monitor(i).Status1
                    Else
                        .Item(1, i).Value = "---"
                        .Item(2, i).Value = "---"
                        Continue For
                    End If
                    'Status2
                    If gStatus.Monitor(i).Status2 <> "" Then
                        .Item(2, i).Value = gStatus.Monitor(i).Status2
                    Else
                        .Item(2, i).Value = ""
                    End If
                End If
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds grdBoardInput with one row per input board at four channels per board, so 16 input
    ''' channels give rows 1 to 4. Each row shows the label from SetInputBoard, the voltage state
    ''' and the temperature.
    ''' </summary>
    Private Sub LoadBoardInput()
        '
        Dim stStatus As String
        Dim stTemperature As String
        '
        Dim stBoardSt As String
        ' Declared Double because gInputChannelMax / 4 is floating-point division; CInt turns it
        ' back into an index for the arrays and the grid.
        Dim i As Double
        With grdBoardInput
            .Rows.Clear()
            For i = 0 To gInputChannelMax / 4 - 1
                stBoardSt = SetInputBoard(gStatus.InWearing(CInt(i)))
                '温度
                stTemperature = ""
                Select Case gStatus.InBoard(CInt(i)).Temperature
                    Case -1
                        stTemperature = "---"
                    Case Else
                        ' The integer is split by text position into its first two digits, a point
                        ' and its next two digits, so 3625 becomes "36.25 ゜C"; -1 shows dashes
                        ' instead.
                        stTemperature = Mid(CStr(gStatus.InBoard(CInt(i)).Temperature), 1, 2) & "." & Mid(CStr(gStatus.InBoard(CInt(i)).Temperature), 3, 2) & " ゜C"
                End Select
                ' For machine names containing either of the two model strings, a mark from
                ' TemperatureStatus is put in front (0 gives ○, anything else ×), for example
                ' "○：36.25 ゜C".
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then stTemperature = (If(gStatus.InBoard(CInt(i)).TemperatureStatus = 0, "○", "×")) & "：" & stTemperature
                '電圧
                stStatus = ""
                ' Voltage values other than -1, 0 and 1 leave the cell empty.
                Select Case gStatus.InBoard(CInt(i)).Voltage
                    Case -1
                        stStatus = "---"
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                End Select
                .Rows.Add(Str(i + 1), stBoardSt, stStatus, stTemperature)
            Next
            ' This second pass colours NG voltage cells red. New rows start with default colours,
            ' so no black reset is needed here.
            For i = 0 To .RowCount - 1
                '
                If grdBoardInput.Item(2, CInt(i)).Value = My.Resources.STR_NG Then
                    grdBoardInput.Item(2, CInt(i)).Style.ForeColor = Color.Red
                    grdBoardInput.Item(2, CInt(i)).Style.SelectionForeColor = Color.Red
                End If
            Next i
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' In-place version of LoadBoardInput for the rows it created. Unlike the load pass, it also
    ''' sets non-NG voltage cells back to black, because cell styles persist between refreshes.
    ''' </summary>
    Private Sub DisplayBoardInput()
        '
        Dim stStatus As String
        Dim stTemperature As String
        '
        Dim stBoardSt As String
        Dim i As Integer
        With grdBoardInput
            '
            For i = 0 To gInputChannelMax / 4 - 1
                stBoardSt = SetInputBoard(gStatus.InWearing(i))
                '温度
                stTemperature = ""
                Select Case gStatus.InBoard(i).Temperature
                    Case -1
                        stTemperature = "---"
                    Case Else
                        stTemperature = Mid(CStr(gStatus.InBoard(i).Temperature), 1, 2) & "." & Mid(CStr(gStatus.InBoard(i).Temperature), 3, 2) & " ゜C"
                End Select
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then stTemperature = (If(gStatus.InBoard(i).TemperatureStatus = 0, "○", "×")) & "：" & stTemperature
                '電圧
                stStatus = ""
                Select Case gStatus.InBoard(i).Voltage
                    Case -1
                        stStatus = "---"
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                End Select
                grdBoardInput.Item(1, i).Value = stBoardSt
                grdBoardInput.Item(2, i).Value = stStatus
                grdBoardInput.Item(3, i).Value = stTemperature
                '
                If grdBoardInput.Item(2, i).Value = My.Resources.STR_NG Then
                    grdBoardInput.Item(2, i).Style.ForeColor = Color.Red
                    grdBoardInput.Item(2, i).Style.SelectionForeColor = Color.Red
                Else
                    grdBoardInput.Item(2, i).Style.ForeColor = Color.Black
                    grdBoardInput.Item(2, i).Style.SelectionForeColor = Color.Black
                End If
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Output-board counterpart of LoadBoardInput, labelling boards with mSetOutputBoard and
    ''' reading gStatus.OutBoard; 32 output channels give eight rows.
    ''' </summary>
    Private Sub LoadBoardOutput()
        Dim stStatus As String
        Dim stTemperature As String
        '
        Dim stBoardSt As String
        Dim i As Double
        With grdBoardOutput
            .Rows.Clear()
            For i = 0 To gOutputChannelMax / 4 - 1
                stBoardSt = mSetOutputBoard(gStatus.OutWearing(CInt(i)))
                '温度
                stTemperature = ""
                Select Case gStatus.OutBoard(CInt(i)).Temperature
                    Case -1
                        stTemperature = "---"
                    Case Else
                        stTemperature = Mid(CStr(gStatus.OutBoard(CInt(i)).Temperature), 1, 2) & "." & Mid(CStr(gStatus.OutBoard(CInt(i)).Temperature), 3, 2) & " ゜C"
                End Select
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then stTemperature = (If(gStatus.OutBoard(CInt(i)).TemperatureStatus = 0, "○", "×")) & "：" & stTemperature
                '電圧
                stStatus = ""
                Select Case gStatus.OutBoard(CInt(i)).Voltage
                    Case -1
                        stStatus = "---"
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                End Select
                .Rows.Add(Str(i + 1), stBoardSt, stStatus, stTemperature)
            Next
            For i = 0 To .RowCount - 1
                '
                If grdBoardOutput.Item(2, CInt(i)).Value = My.Resources.STR_NG Then
                    grdBoardOutput.Item(2, CInt(i)).Style.ForeColor = Color.Red
                    grdBoardOutput.Item(2, CInt(i)).Style.SelectionForeColor = Color.Red
                End If
                ' DoEvents lets pending window messages run after each row, keeping the window
                ' responsive while the grid is coloured.
                Application.DoEvents()
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Rewrites the output board rows in place and restores black on voltage cells that are no
    ''' longer NG.
    ''' </summary>
    Private Sub DisplayBoardOutput()
        Dim stStatus As String
        Dim stTemperature As String
        '
        Dim stBoardSt As String
        Dim i As Integer
        With grdBoardOutput
            For i = 0 To gOutputChannelMax / 4 - 1
                stBoardSt = mSetOutputBoard(gStatus.OutWearing(i))
                '温度
                stTemperature = ""
                Select Case gStatus.OutBoard(i).Temperature
                    Case -1
                        stTemperature = "---"
                    Case Else
                        stTemperature = Mid(CStr(gStatus.OutBoard(i).Temperature), 1, 2) & "." & Mid(CStr(gStatus.OutBoard(i).Temperature), 3, 2) & " ゜C"
                End Select
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then stTemperature = (If(gStatus.OutBoard(i).TemperatureStatus = 0, "○", "×")) & "：" & stTemperature
                '電圧
                stStatus = ""
                Select Case gStatus.OutBoard(i).Voltage
                    Case -1
                        stStatus = "---"
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                End Select
                .Item(1, i).Value = stBoardSt
                .Item(2, i).Value = stStatus
                .Item(3, i).Value = stTemperature
                If grdBoardOutput.Item(2, i).Value = My.Resources.STR_NG Then
                    grdBoardOutput.Item(2, i).Style.ForeColor = Color.Red
                    grdBoardOutput.Item(2, i).Style.SelectionForeColor = Color.Red
                Else
                    grdBoardOutput.Item(2, i).Style.ForeColor = Color.Black
                    grdBoardOutput.Item(2, i).Style.SelectionForeColor = Color.Black
                End If
                Application.DoEvents()
            Next
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Opens the connection with mOpen and stops if that fails, leaving the grids unfilled. The
    ''' power and fan grids query the device themselves. The board, audio, input and monitor grids
    ''' are filled from gStatus as it already stands, and only when the power key was on at load;
    ''' otherwise the first three tab pages are removed.
    ''' </summary>
    Private Sub LoadMe()
        '' ステータスロード
        If mOpen() = False Then Exit Sub
        Call LoadPower()
        Call LoadFan()
        If stFrontPowerkey <> 0 Then
            Call LoadBoardInput()
            Call LoadBoardOutput()
            ' DisplayAudioBoard writes into grdAudioBoard, which the load handler creates through
            ' AddTabPageOfAudioBoard before calling LoadMe.
            Call DisplayAudioBoard()
            Call LoadInput()
            Call LoadMonitor()
        Else
            ' Each RemoveAt(0) drops whatever page is first at that moment, so three calls remove
            ' the pages originally at indexes 0, 1 and 2. An audio page inserted at index 3 stays
            ' and moves to the front.
            TabControl1.TabPages.RemoveAt(0)
            TabControl1.TabPages.RemoveAt(0)
            TabControl1.TabPages.RemoveAt(0)
        End If
    End Sub

    ''' <summary>
    ''' Wires the tick handler and keeps the timer off while LoadMe builds the grids. It then marks
    ''' the form ready with LoadFlag 2, sets the status task flag and starts polling. Last, it sizes
    ''' grdInput and grdMonitor and decides whether input column 4 is shown.
    ''' </summary>
    Private Sub frmMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''
        AddHandler Timer1.Tick, AddressOf TimerEvent_Initirize
        ''
        Timer1.Enabled = False
        ''
        stCounter = 0

        LoadFlag = 0
        stFrontPowerkey = Module1.gStatus.FrontPowerKey
        ' Must run before LoadMe, which fills the audio grid created here.
        AddTabPageOfAudioBoard()
        '
        Call LoadMe()
        LoadFlag = 2
        Module1.gTaskFlag(TASK_STATUS) = True

        Timer1.Enabled = True
        ''
        TimerEventFlag = False
        ''
        If gOutputChannelMax = 64 Or gOutputChannelMax = 32 Then
            '32-64UHDの場合、幅の変更
            With grdInput
                ' For 32 or 64 outputs, the input grid is narrowed to its first four columns plus
                ' a vertical scrollbar's width, and the monitor grid to three columns plus the
                ' scrollbar.
                .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + SystemInformation.VerticalScrollBarWidth
            End With
            With grdMonitor
                .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + SystemInformation.VerticalScrollBarWidth
            End With

        End If

        ' 12/32UHDの温度がある時Column追加
        If (InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0) Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            ' Showing column 4 widens the grid by that column's width, on top of any width set
            ' just above.
            grdInput.Columns(4).Visible = True
            With grdInput
                .Width = .Width + grdInput.Columns(4).Width
            End With

            'DALSAVEL2に温度情報が必要なため, DALSAVEL2のon/off時に温度を表示する。
        ElseIf IsDALSAVEL2Series() Then
            grdInput.Columns(4).Visible = True
            With grdInput
                .Width = .Width + grdInput.Columns(4).Width
            End With
        Else
            ' Other machines hide column 4 and keep the grid's existing width.
            grdInput.Columns(4).Visible = False
        End If
        ''
        lblStatus.ForeColor = Color.Black
        lblStatus.Text = My.Resources.STR155
    End Sub

    ''' <summary>
    ''' Ignored until load has finished. Otherwise the timer is stopped and pending messages are
    ''' processed before the form closes.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ''
        If LoadFlag <> 2 Then Exit Sub
        Timer1.Enabled = False
        ''
        Application.DoEvents()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entry point for each timer tick. When stConnectFlag is true the step runs directly in the
    ''' tick; otherwise it runs on a new BackgroundWorker, which is why TimerEvent_Dowork routes
    ''' every grid update through Invoke.
    ''' </summary>
    Private Sub TimerEvent_Initirize()
        '2019 4/24
        'net framework4.8バグ
        'バックグラウンドで実行しないとタイマーの中に入らない。

        If Module1.stConnectFlag = True Then
            TimerEvent_Dowork()
        Else
            ' A new worker is created per tick. A worker that finds TimerEventFlag already set
            ' returns without sending anything.
            Dim bw As BackgroundWorker = New BackgroundWorker
            AddHandler bw.DoWork, AddressOf TimerEvent_Dowork
            bw.RunWorkerAsync()
        End If

    End Sub
    ''' <summary>
    ''' Runs one step of the polling cycle per call, chosen by stCounter. The steps are: 0 fans, 1
    ''' power, 3 input boards, 5 output boards, 6 the audio board, 7 inputs, 9 monitors and 10 a
    ''' reset to 0. Steps 2, 4, 6 and 8 also check the power key and prepare counts. A reply must
    ''' contain the command text; otherwise control jumps to Abort_Timer with stCounter unchanged,
    ''' so the same step is retried on the next tick.
    ''' </summary>
    Private Sub TimerEvent_Dowork()
        '
        Dim stMsg As String
        Dim i As Integer = 0
        Dim oCs As grdController
        '
        Try
            ' Returns before the busy flag is set, so a tick during load leaves no state behind.
            If LoadFlag <> 2 Then Exit Sub
            If gTimeOutFlag Then GoTo Abort_Timer
            If TimerEventFlag Then Exit Sub
            TimerEventFlag = True
            Select Case stCounter
                Case 0
                    stMsg = "@GFS"
                    If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                    oCs = New grdController(AddressOf DisplayFan)
                    Call Invoke(oCs)
                    stCounter = stCounter + 1
                Case 1
                    stMsg = "@GPS"
                    If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                    oCs = New grdController(AddressOf DisplayPower)
                    Call Invoke(oCs)
                    stCounter = stCounter + 1
                Case 2 'GetCtrl(Board)
                    ' If the power key is off, either at load or now, the counter returns to 0.
                    ' Only steps 0 to 2 then repeat, and the board, input and monitor grids stop
                    ' updating.
                    If (stFrontPowerkey = 0) Or (gStatus.FrontPowerKey = 0) Then
                        stCounter = 0
                        GoTo Abort_Timer
                    End If
                    stValue = 0
                    stTotal = CInt(gInputChannelMax / 4)
                    stCounter = stCounter + 1
                Case 3
                    ' All input boards are queried in this one tick, numbered from 1, so 16
                    ' channels give commands ending in 1 to 4. A failed reply abandons the step,
                    ' and the next tick starts again from board 1.
                    For i = 0 To gInputChannelMax / 4 - 1
                        If IsDALSAVEL2Series() Then
                            stMsg = "@GBS,0," & (i + 1)
                        Else
                            stMsg = "@GST,0," & (i + 1)
                        End If

                        If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                    Next
                    ' The grid is redrawn once, after every board has answered.
                    oCs = New grdController(AddressOf DisplayBoardInput)
                    Call Invoke(oCs)
                    stCounter = stCounter + 1
                Case 4
                    If (stFrontPowerkey = 0) Or (gStatus.FrontPowerKey = 0) Then
                        stCounter = 0
                        GoTo Abort_Timer
                    End If
                    stValue = 0
                    stTotal = CInt(gOutputChannelMax / 4)
                    stCounter = stCounter + 1
                Case 5
                    For i = 0 To gOutputChannelMax / 4 - 1
                        If IsDALSAVEL2Series() Then
                            stMsg = "@GBS,1," & (i + 1)
                        Else
                            stMsg = "@GST,1," & (i + 1)
                        End If

                        If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                    Next i
                    oCs = New grdController(AddressOf DisplayBoardOutput)
                    Call Invoke(oCs)
                    stCounter = stCounter + 1
                Case 6
                    If (stFrontPowerkey = 0) Or (gStatus.FrontPowerKey = 0) Then
                        stCounter = 0
                        GoTo Abort_Timer
                    End If
                    ' The audio query and redraw happen only when IsAudioBoardFarmVersion is true,
                    ' the same condition under which the audio grid is created.
                    If IsAudioBoardFarmVersion() Then
                        stMsg = "@GBS,2,1"
                        If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                        oCs = New grdController(AddressOf DisplayAudioBoard)
                        Call Invoke(oCs)
                    End If
                    stValue = 0
                    ' Sets up step 7 to cover every input channel.
                    stTotal = gInputChannelMax
                    stCounter = stCounter + 1
                Case 7
                    ' Without IsScalerFarmVersion, inputs are queried one channel per tick,
                    ' sending channel stValue + 1. With 8 inputs, step 7 spans eight ticks and
                    ' moves on after channel 8 answers, and the whole input grid is redrawn after
                    ' each reply. Otherwise a single query covers all inputs in one tick.
                    If Not IsScalerFarmVersion() Then
                        stMsg = "@GIS," & (stValue + 1) & ",0"
                        If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                        oCs = New grdController(AddressOf DisplayInput)
                        Call Invoke(oCs)
                        stValue = stValue + 1
                        If stValue = stTotal Then
                            stCounter = stCounter + 1
                        End If
                    Else
                        If (IsDALSAVEL2Series()) Then
                            stMsg = "@GII"
                            If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                            oCs = New grdController(AddressOf DisplayInput)
                            Call Invoke(oCs)
                            stCounter = stCounter + 1
                        Else
                            stMsg = "@GII"
                            If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                            oCs = New grdController(AddressOf DisplayInput)
                            Call Invoke(oCs)
                            stCounter = stCounter + 1
                        End If

                    End If

                Case 8
                    If (stFrontPowerkey = 0) Or (gStatus.FrontPowerKey = 0) Then
                        stCounter = 0
                        GoTo Abort_Timer
                    End If
                    stValue = 0
                    stTotal = gOutputChannelMax
                    stCounter = stCounter + 1
                Case 9
                    ' Same per-channel scheme for outputs: with 32 outputs, step 9 spans 32 ticks
                    ' and redraws all monitor rows after each reply.
                    If Not IsScalerFarmVersion() Then
                        stMsg = "@GOS," & (stValue + 1) & ",0"
                        If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                        ' AddressOf DisplayMonitor binds to the parameterless overload, the one
                        ' whose signature matches grdController.
                        oCs = New grdController(AddressOf DisplayMonitor)
                        Call Invoke(oCs)
                        stValue = stValue + 1
                        If stValue = stTotal Then
                            stCounter = stCounter + 1
                        End If
                    Else
                        If (IsDALSAVEL2Series()) Then
                            stMsg = "@GOI"
                            If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                            oCs = New grdController(AddressOf DisplayMonitor)
                            Call Invoke(oCs)
                            stCounter = stCounter + 1
                        Else
                            stMsg = "@GOI"
                            If InStr(mSendMessage(stMsg, True, 3000), stMsg) = 0 Then GoTo Abort_Timer
                            oCs = New grdController(AddressOf DisplayMonitor)
                            Call Invoke(oCs)
                            stCounter = stCounter + 1
                        End If

                    End If


                ' Sends nothing and only resets the counter, so each full cycle includes one idle
                ' tick.
                Case 10
                    'ここで帰る。
                    stCounter = 0

            End Select
        Catch ex As Exception
            ' The exception message goes to the console, and control falls through to Abort_Timer,
            ' so the busy flag is still cleared.
            Console.WriteLine(ex.Message)
        End Try

' Reached after every step that got past the early guards, whether it succeeded, failed or threw.
' Once gTimeOutFlag is set, the status strip is updated through Invoke and the timer is stopped.
Abort_Timer:
        If gTimeOutFlag = True Then
            oCs = New grdController(AddressOf ToolStripStatus)
            Call Invoke(oCs)
            Timer1.Enabled = False
        End If
        TimerEventFlag = False
    End Sub

    ''' <summary>
    ''' Manual reload, refused during load or after a timeout. The form and timer are disabled while
    ''' mLoadStatus(True) runs. On failure both are re-enabled; on success the grids are redrawn
    ''' from gStatus, the status label is reset and both are re-enabled.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            ''
            If LoadFlag <> 2 Then Exit Sub
            'タイムアウトチェック
            If gTimeOutFlag = True Then Exit Sub
            ''
            Me.Enabled = False
            Timer1.Enabled = False
            If mLoadStatus(True) = False Then
                Timer1.Enabled = True
                Me.Enabled = True
            Else
                Call DisplayFan()
                Call DisplayPower()

                ' The grids that only exist with the power key on are refreshed only when both the
                ' load-time copy and the live value read 1.
                If stFrontPowerkey = 1 And gStatus.FrontPowerKey = 1 Then
                    Call DisplayBoardInput()
                    Call DisplayBoardOutput()
                    Call DisplayInput()
                    Call DisplayMonitor()
                End If
                ''
                lblStatus.ForeColor = Color.Black
                lblStatus.Text = My.Resources.STR155
                Timer1.Enabled = True
                Me.Enabled = True
            End If
            '
            'タイムアウトチェック
            If gTimeOutFlag = True Then
                Call ToolStripStatus()
                Timer1.Enabled = False
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' After an exception, the timer restarts only if no timeout has been flagged, and the
            ' form is re-enabled in either case.
            Timer1.Enabled = Not gTimeOutFlag
            Me.Enabled = True
        End Try

    End Sub

    Private Sub grdBoardOutput_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdBoardOutput.CellContentClick

    End Sub

    Private Sub lblStatus_Click(sender As Object, e As EventArgs) Handles lblStatus.Click

    End Sub

    Private Sub tabInput_Click(sender As Object, e As EventArgs) Handles tabInput.Click

    End Sub

    ''' <summary>
    ''' Runs only when IsAudioBoardFarmVersion is true. It builds grdAudioBoard by copying
    ''' grdBoardInput's position, width, header and cell styles, user permissions and column layout.
    ''' It then fills one row for each of two audio boards and inserts the page at index 3 of
    ''' TabControl1.
    ''' </summary>
    Private Sub AddTabPageOfAudioBoard()
        '
        If Not IsAudioBoardFarmVersion() Then Exit Sub
        Dim newTabPage As New TabPage()
        ''
        newTabPage.Text = My.Resources.AudioBoard

        grdAudioBoard = New DataGridView()

        grdAudioBoard.Width = grdBoardInput.Width
        grdAudioBoard.Location = grdBoardInput.Location

        ' 行ヘッダのスタイル
        grdAudioBoard.RowHeadersBorderStyle = grdBoardInput.RowHeadersBorderStyle
        ' 列ヘッダのスタイル
        grdAudioBoard.ColumnHeadersBorderStyle = grdBoardInput.ColumnHeadersBorderStyle

        grdAudioBoard.RowHeadersVisible = grdBoardInput.RowHeadersVisible


        ' 行の追加を禁止
        grdAudioBoard.AllowUserToAddRows = grdBoardInput.AllowUserToAddRows
        ' 行の削除を禁止
        grdAudioBoard.AllowUserToDeleteRows = grdBoardInput.AllowUserToDeleteRows

        ' 列の並び替えを禁止
        grdAudioBoard.AllowUserToOrderColumns = grdBoardInput.AllowUserToOrderColumns
        ' 行のサイズ変更を禁止
        grdAudioBoard.AllowUserToResizeRows = grdBoardInput.AllowUserToResizeRows
        ' 列幅の変更を禁止
        grdAudioBoard.AllowUserToResizeColumns = grdBoardInput.AllowUserToResizeColumns
        ' スクロールバー
        grdAudioBoard.ScrollBars = grdBoardInput.ScrollBars
        ' 読み込み禁止
        grdAudioBoard.ReadOnly = grdBoardInput.ReadOnly

        ' 複数選択の禁止
        grdAudioBoard.MultiSelect = grdBoardInput.MultiSelect

        grdAudioBoard.ColumnHeadersHeightSizeMode = grdBoardInput.ColumnHeadersHeightSizeMode
        ' 列ヘッダーのスタイル
        grdAudioBoard.ColumnHeadersDefaultCellStyle = grdBoardInput.ColumnHeadersDefaultCellStyle

        ' セルのスタイル
        grdAudioBoard.DefaultCellStyle = grdBoardInput.DefaultCellStyle
        grdAudioBoard.TabStop = grdBoardInput.TabStop

        '
        grdAudioBoard.RowsDefaultCellStyle = grdBoardInput.RowsDefaultCellStyle

        ' 列の追加
        For i As Integer = 0 To grdBoardInput.Columns.Count - 1
            ' Columns get the same names and header texts, which keeps index 2 as voltage and
            ' index 3 as temperature for the colour checks below.
            grdAudioBoard.Columns.Add(grdBoardInput.Columns(i).Name, grdBoardInput.Columns(i).HeaderText)
            grdAudioBoard.Columns(i).Width = grdBoardInput.Columns(i).Width
            grdAudioBoard.Columns(i).Resizable = grdBoardInput.Columns(i).Resizable
            grdAudioBoard.Columns(i).Frozen = grdBoardInput.Columns(i).Frozen
            grdAudioBoard.Columns(i).DefaultCellStyle = grdBoardInput.Columns(i).DefaultCellStyle
            grdAudioBoard.Columns(i).SortMode = grdBoardInput.Columns(i).SortMode
        Next

        ' Both rows are filled by the same repeated block, first for row 0 and then for row 1,
        ' with row + 1 as the number in the first cell.
        Dim row As Integer = 0
        Dim boardLabelColumn = ""
        Dim voltageColumn = ""
        Dim temperatureColumn = ""

        boardLabelColumn = CStr(Module1.SetAudioBoard(Module1.gStatus.AudioWearing(row)))

        temperatureColumn = ""
        Select Case Module1.gStatus.AudioBoard(row).Temperature
            Case -1
                temperatureColumn = "---"
            Case Else
                ' Unlike the other board grids, the audio temperature cell holds only the ○ or ×
                ' mark and no numeric reading.
                temperatureColumn = If(Module1.gStatus.AudioBoard(row).TemperatureStatus = 0, "○", "×")
        End Select

        voltageColumn = ""
        Select Case Module1.gStatus.AudioBoard(row).Voltage
            Case -1
                voltageColumn = "---"
            Case 0
                voltageColumn = My.Resources.STR_OK
            Case 1
                voltageColumn = My.Resources.STR_NG
        End Select

        grdAudioBoard.Rows.Add(row + 1, boardLabelColumn, voltageColumn, temperatureColumn)

        ' The voltage cell is red for NG and black otherwise.
        If grdAudioBoard.Item(2, row).Value = My.Resources.STR_NG Then
            grdAudioBoard.Item(2, row).Style.ForeColor = Color.Red
            grdAudioBoard.Item(2, row).Style.SelectionForeColor = Color.Red
        Else
            grdAudioBoard.Item(2, row).Style.ForeColor = Color.Black
            grdAudioBoard.Item(2, row).Style.SelectionForeColor = Color.Black
        End If

        row = row + 1

        boardLabelColumn = CStr(Module1.SetAudioBoard(Module1.gStatus.AudioWearing(row)))

        temperatureColumn = ""
        Select Case Module1.gStatus.AudioBoard(row).Temperature
            Case -1
                temperatureColumn = "---"
            Case Else
                temperatureColumn = If(Module1.gStatus.AudioBoard(row).TemperatureStatus = 0, "○", "×")
        End Select

        voltageColumn = ""
        Select Case Module1.gStatus.AudioBoard(row).Voltage
            Case -1
                voltageColumn = "---"
            Case 0
                voltageColumn = My.Resources.STR_OK
            Case 1
                voltageColumn = My.Resources.STR_NG
        End Select

        grdAudioBoard.Rows.Add(row + 1, boardLabelColumn, voltageColumn, temperatureColumn)

        If grdAudioBoard.Item(2, row).Value = My.Resources.STR_NG Then
            grdAudioBoard.Item(2, row).Style.ForeColor = Color.Red
            grdAudioBoard.Item(2, row).Style.SelectionForeColor = Color.Red
        Else
            grdAudioBoard.Item(2, row).Style.ForeColor = Color.Black
            grdAudioBoard.Item(2, row).Style.SelectionForeColor = Color.Black
        End If

        newTabPage.Controls.Add(grdAudioBoard)
        ' Index 3 needs at least three existing pages; LoadMe may later remove the three in front
        ' of it.
        TabControl1.TabPages.Insert(3, newTabPage)
    End Sub

    ''' <summary>
    ''' Created only by AddTabPageOfAudioBoard, so it is Nothing when IsAudioBoardFarmVersion is
    ''' false; DisplayAudioBoard returns early under that same condition.
    ''' </summary>
    Private Property grdAudioBoard As DataGridView
    ''' <summary>
    ''' Rewrites the two audio board rows in place. A row whose AudioWearing is below 1 gets dashes
    ''' in all three data columns and is skipped. Other rows get label, voltage and temperature
    ''' mark, and the voltage cell is red for NG and black otherwise.
    ''' </summary>
    Private Sub DisplayAudioBoard()
        '
        If Not IsAudioBoardFarmVersion() Then Exit Sub
        Dim stStatus As String
        Dim stTemperature As String
        '
        Dim stBoardSt As String
        Dim i As Integer
        With grdAudioBoard
            For i = 0 To 2 - 1
                ' SetAudioBoard is called only for AudioWearing values of 1 and above.
                If Module1.gStatus.AudioWearing(i) < 1 Then
                    grdAudioBoard.Item(1, i).Value = "---"
                    grdAudioBoard.Item(2, i).Value = "---"
                    grdAudioBoard.Item(3, i).Value = "---"
                    Continue For

                Else
                    stBoardSt = CStr(Module1.SetAudioBoard(Module1.gStatus.AudioWearing(i)))
                End If


                '温度
                stTemperature = ""
                Select Case Module1.gStatus.AudioBoard(i).Temperature
                    Case -1
                        stTemperature = "---"
                    Case Else
                        stTemperature = If(Module1.gStatus.AudioBoard(i).TemperatureStatus = 0, "○", "×")
                End Select

                '電圧
                stStatus = ""
                Select Case Module1.gStatus.AudioBoard(i).Voltage
                    Case -1
                        stStatus = "---"
                    Case 0
                        stStatus = My.Resources.STR_OK
                    Case 1
                        stStatus = My.Resources.STR_NG
                End Select
                grdAudioBoard.Item(1, i).Value = stBoardSt
                grdAudioBoard.Item(2, i).Value = stStatus
                grdAudioBoard.Item(3, i).Value = stTemperature
                '
                If grdAudioBoard.Item(2, i).Value = My.Resources.STR_NG Then
                    grdAudioBoard.Item(2, i).Style.ForeColor = Color.Red
                    grdAudioBoard.Item(2, i).Style.SelectionForeColor = Color.Red
                Else
                    grdAudioBoard.Item(2, i).Style.ForeColor = Color.Black
                    grdAudioBoard.Item(2, i).Style.SelectionForeColor = Color.Black
                End If
            Next
            .Refresh()
        End With
    End Sub
End Class

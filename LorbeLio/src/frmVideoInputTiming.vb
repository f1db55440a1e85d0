' Shows each video input channel's picture settings in a grid, and lets the user edit, copy, paste
' or clear a channel's settings and write them back to the device. DisplayMe sends "@GII" and
' rebuilds every row from gInputTiming. Each value goes through a Set* formatter, which returns
' "---" when the value is out of range. SaveMe uses the same formatters to decide which setting
' commands to send. Copy and paste share stCopyRow, and LoadFlag keeps the handlers inert until
' loading finishes. Timer1 polls every 3 seconds, on the UI thread or on a BackgroundWorker, and
' sets RefreshFlag when any channel's state changes so the grid is redrawn.
Imports System.ComponentModel

Public Class frmVideoInputTiming

    ''' <summary>
    ''' Zero-based grid row of the copy source, or -1 when nothing is copied; EscapeFlag, the copy
    ''' highlight and btnPaste_Click all read it.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Fore colour written back to each cell of the copy source row when the copy is cancelled.
    ''' </summary>
    Private stColor As Drawing.Color
    Private stClentRow As Integer
    ''' <summary>
    ''' 0 while the form is loading and 2 once loading is done; the button handlers and both
    ''' mCheckinputSignal overloads act only when it is 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' True while the parameterless mCheckinputSignal is polling; Timer1_Tick skips a tick while it
    ''' is set, and both exits of the poll reset it.
    ''' </summary>
    Private TimerEventFlag As Boolean
    ''' <summary>
    ''' Set by the poll when any channel changed and cleared at the end of a successful DisplayMe;
    ''' the timer handlers redraw only when it is set.
    ''' </summary>
    Private RefreshFlag As Boolean

    Private Sub frmVideoInput_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_INPUTTIMING) = False
    End Sub

    ''' <summary>
    ''' pNo is the one-based channel, so the record is gInputTiming(pNo - 1); each setting group is
    ''' sent as a command and the reply must contain the command text echoed back, otherwise the
    ''' connection is closed, the remaining groups are not sent and the result is False.
    ''' </summary>
    Private Function SaveMe(ByVal pNo As Integer)
        SaveMe = False
        If Not (mOpen()) Then Exit Function
        Dim WkString As String
        ' The position pair is sent only if both values are within ±600; for example, H_POS = 700
        ' skips the whole "@SPI" command, including V_POS.
        If (SetHPosition(gInputTiming(pNo - 1).H_POS) <> "---") AndAlso (SetVPosition(gInputTiming(pNo - 1).V_POS) <> "---") Then
            WkString = "@SPI," & pNo & "," & gInputTiming(pNo - 1).H_POS & "," & gInputTiming(pNo - 1).V_POS
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        ' SetHSize has no range check, so in practice this gate depends only on V_SIZE being
        ' within ±600.
        If SetHSize(gInputTiming(pNo - 1).H_SIZE) <> "---" AndAlso SetVSize(gInputTiming(pNo - 1).V_SIZE) <> "---" Then
            Dim InputSize() As Integer = GetInputSize(pNo - 1)
            ' A nonzero H_SIZE is clamped in place so that InputSize(0) - H_SIZE stays between 150
            ' and 4095; with InputSize(0) = 1920 and H_SIZE = 1800 the difference is 120, so
            ' H_SIZE becomes 1770, and a zero H_SIZE is sent unchanged.
            If (gInputTiming(pNo - 1).H_SIZE) <> 0 Then
                If InputSize(0) - gInputTiming(pNo - 1).H_SIZE < 150 Then
                    gInputTiming(pNo - 1).H_SIZE = -150 + InputSize(0)
                End If
                If InputSize(0) - gInputTiming(pNo - 1).H_SIZE > 4095 Then
                    gInputTiming(pNo - 1).H_SIZE = -4095 + InputSize(0)
                End If
            End If
            WkString = "@SSI," & pNo & "," & gInputTiming(pNo - 1).H_SIZE & "," & gInputTiming(pNo - 1).V_SIZE
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        If SetAspect(gInputTiming(pNo - 1).Aspect) <> "---" Then
            WkString = "@SAP," & pNo & "," & gInputTiming(pNo - 1).Aspect
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        ' SetContrast returns "---" unless all three channels are in 0..200, so one bad channel
        ' skips the whole "@SIC" command.
        If InStr(SetContrast(gInputTiming(pNo - 1).ContrastR, gInputTiming(pNo - 1).ContrastG, gInputTiming(pNo - 1).ContrastB), "---") <= 0 Then
            WkString = "@SIC," & pNo & "," & gInputTiming(pNo - 1).ContrastR & "," & gInputTiming(pNo - 1).ContrastG & "," & gInputTiming(pNo - 1).ContrastB
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        ' Gamma is sent only on non-DALSAVEL2 models. Saturation is sent on both, but with a different
        ' command on each.
        If IsDALSAVEL2Series() = False Then
            If SetGamma(gInputTiming(pNo - 1).Gamma) <> "---" Then
                WkString = "@SGM," & pNo & "," & gInputTiming(pNo - 1).Gamma
                If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        End If
        If SetBrightness(gInputTiming(pNo - 1).Brightness) <> "---" Then
            WkString = "@SIB," & pNo & "," & gInputTiming(pNo - 1).Brightness
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        If SetSharpness(gInputTiming(pNo - 1).Sharpness) <> "---" Then
            WkString = "@SFL," & pNo & "," & gInputTiming(pNo - 1).Sharpness
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        If SetHue(gInputTiming(pNo - 1).Hue) <> "---" Then
            WkString = "@SHU," & pNo & "," & gInputTiming(pNo - 1).Hue
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        If IsDALSAVEL2Series() Then
            If SetSaturation(gInputTiming(pNo - 1).Saturation) <> "---" Then
                WkString = "@SST," & pNo & "," & gInputTiming(pNo - 1).Saturation
                If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        Else
            If SetSaturation(gInputTiming(pNo - 1).Saturation) <> "---" Then
                WkString = "@SSR," & pNo & "," & gInputTiming(pNo - 1).Saturation
                If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        End If
        ' True is returned only after every group that passed its range check was echoed back;
        ' groups that failed the check are skipped without affecting the result.
        mClose()
        SaveMe = True
    End Function

    ''' <summary>
    ''' The formatters double as validators: a display string for a valid value, or the exact text
    ''' "---" that SaveMe and DisplayMe test for.
    ''' </summary>
    Private Function SetHPosition(ByVal pValue As Integer) As String
        SetHPosition = "---"
        Try
            ' -600 to 600 inclusive; for example, 25 gives "25 dot".
            If -600 <= pValue And pValue <= 600 Then
                SetHPosition = pValue & " dot"
            End If
        Catch ex As Exception
            Console.Write("SetHPosition !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Any integer is formatted, so "---" comes back only if the concatenation throws.
    ''' </summary>
    Private Function SetHSize(ByVal pValue As Integer) As String
        SetHSize = "---"
        Try
            SetHSize = pValue & " dot"
        Catch ex As Exception
            Console.Write("SetHSize !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    Private Function SetVPosition(ByVal pValue As Integer) As String
        SetVPosition = "---"
        Try
            If -600 <= pValue And pValue <= 600 Then
                SetVPosition = pValue & " Line"
            End If
        Catch ex As Exception
            Console.Write("SetVPosition !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts -600 to 600 inclusive, because And binds tighter than Or; for example, -10 gives
    ''' "-10 Line".
    ''' </summary>
    Private Function SetVSize(ByVal pValue As Integer) As String
        SetVSize = "---"
        Try
            If -600 <= pValue And pValue <= 600 Or pValue = 0 Then
                SetVSize = pValue & " Line"
            End If
        Catch ex As Exception
            Console.Write("SetVSize !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    Private Function SetAspect(ByVal pValue As Integer) As String
        Select Case pValue
            Case 0
                SetAspect = My.Resources.STR_Aspect_Auto
            Case 1
                SetAspect = My.Resources.STR_FULL
            Case 2
                SetAspect = "4:3"
            Case 3
                SetAspect = "5:3"
            Case 4
                SetAspect = "5:4"
            Case 5
                SetAspect = "16:9"
            Case 6
                SetAspect = "16:10"
            Case 7
                SetAspect = "16:9 LT"
            Case Else
                SetAspect = "---"
        End Select
    End Function

    ''' <summary>
    ''' WkStr(0) keeps "---" unless all three values are in 0..200; for example, 100, 90, 110 gives
    ''' "R:100 G:90 B:110".
    ''' </summary>
    Private Function SetContrast(ByVal pRed As Integer, ByVal pGreen As Integer, ByVal pBlue As Integer) As String
        Dim WkStr(3) As String
        WkStr(0) = "---"
        If 0 <= pRed And pRed <= 200 AndAlso 0 <= pGreen And pGreen <= 200 AndAlso 0 <= pBlue And pBlue <= 200 Then
            WkStr(1) = "R:" & pRed
            WkStr(2) = "G:" & pGreen
            WkStr(3) = "B:" & pBlue
            WkStr(0) = WkStr(1) & " " & WkStr(2) & " " & WkStr(3)
        End If
        SetContrast = WkStr(0)
    End Function

    Private Function SetBrightness(ByVal pValue As Integer) As String
        SetBrightness = "---"
        Try
            If 0 <= pValue And pValue <= 200 Then
                SetBrightness = pValue & " " & "%"
            End If
        Catch ex As Exception
            Console.Write("SetBrightness !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gamma is held in tenths: 1 to 30 is shown as 0.1 to 3.0, so 22 is shown as "2.2".
    ''' </summary>
    Private Function SetGamma(ByVal pValue As Double) As String
        SetGamma = "---"
        Try
            If 1 <= pValue And pValue <= 30 Then
                SetGamma = Format(pValue / 10, "0.0")
            End If
        Catch ex As Exception
            Console.Write("SetGamma !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' -5 to 15 inclusive; the number is returned as its plain text through implicit conversion,
    ''' with no unit.
    ''' </summary>
    Private Function SetSharpness(ByVal pValue As Integer) As String
        SetSharpness = "---"
        Try
            If -5 <= pValue And pValue <= 15 Then
                SetSharpness = pValue
            End If
        Catch ex As Exception
            Console.Write("SetSharpness !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 0 to 359 inclusive, shown with a degree sign.
    ''' </summary>
    Private Function SetHue(ByVal pValue As Integer) As String
        SetHue = "---"
        Try
            If 0 <= pValue And pValue <= 359 Then
                SetHue = pValue & " " & "°"
            End If
        Catch ex As Exception
            Console.Write("SetSharpness !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' 0 to 200 inclusive, shown as a percentage.
    ''' </summary>
    Private Function SetSaturation(ByVal pValue As Integer) As String
        SetSaturation = "---"
        Try
            If 0 <= pValue And pValue <= 200 Then
                SetSaturation = pValue & " " & "%"
            End If
        Catch ex As Exception
            Console.Write("SetSaturation !!! pValue=" & pValue & " Error=" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' TimerEvent_RunWorkerCompleted wraps DisplayMe in this delegate so that Me.Invoke runs it on
    ''' the form's thread.
    ''' </summary>
    Public Delegate Sub DisplayController()

    Private Sub DisplayMe()
        Try
            Dim WkString As String
            WkString = "@GII"
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                Me.Enabled = True
                Exit Sub
            End If
            Dim I As Integer
            With grdInput
                Dim tWidth As Integer
                Dim col As Integer
                Dim dWidth As Integer
                Dim cWidth As Integer
                ' The rows are rebuilt from scratch on every call, so per-cell styles such as the
                ' copy highlight are lost and have to be reapplied further down.
                .Rows.Clear()
                For I = 0 To gInputChannelMax - 1
                    If gInputTiming(I).Signal Then
                        ' Four channels share one board entry, gStatus.InWearing(I \ 4); channel
                        ' index 6, for example, reads entry 1.
                        .Rows.Add(mDisplayInputLabel(I + 1), _
                            SetInputBoard(gStatus.InWearing(I \ 4)), _
                            SetHPosition(gInputTiming(I).H_POS), SetHSize(gInputTiming(I).H_SIZE), _
                            SetVPosition(gInputTiming(I).V_POS), SetVSize(gInputTiming(I).V_SIZE), _
                            SetAspect(gInputTiming(I).Aspect), _
                            SetContrast(gInputTiming(I).ContrastR, gInputTiming(I).ContrastG, gInputTiming(I).ContrastB), _
                            SetBrightness(gInputTiming(I).Brightness), _
                            SetGamma(gInputTiming(I).Gamma), SetSharpness(gInputTiming(I).Sharpness), _
                            SetHue(gInputTiming(I).Hue), SetSaturation(gInputTiming(I).Saturation))
                    Else
                        ' A channel without a signal shows "---" in all eleven setting columns,
                        ' and the buttons stay disabled for it because btnFlag checks Signal.
                        .Rows.Add(mDisplayInputLabel(I + 1), _
                            SetInputBoard(gStatus.InWearing(I \ 4)), _
                            "---", "---", "---", "---", "---", "---", "---", "---", "---", "---", "---")
                    End If
                Next I
                .Refresh()
                .Columns.Item("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Item(0).Frozen = True
                ' Column 9 holds gamma, and for the listed machine names it is hidden and its
                ' width is taken out of the total.
                If InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or
                   InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or
                   InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
                   InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Then
                    .Columns.Item(9).Visible = False
                    For col = 0 To .ColumnCount - 1
                        tWidth = tWidth + .Columns(col).Width
                    Next
                    tWidth = tWidth - .Columns(9).Width
                Else
                    For col = 0 To .ColumnCount - 1
                        tWidth = tWidth + .Columns(col).Width
                    Next
                End If
                ' The grid is made just wide enough for its visible columns plus a scroll bar and
                ' margin, capped by the form's space; for example, tWidth 1200, a 17 scroll bar
                ' and a 3 margin give 1220, and with dWidth 1000 the width becomes 1000.
                dWidth = Me.Width - (.Left * 4) - .Margin.Right - SystemInformation.VerticalScrollBarWidth
                cWidth = tWidth + SystemInformation.VerticalScrollBarWidth + .Margin.Right
                .Width = If(cWidth <= dWidth, cWidth, dWidth)

                ' btnEdit is right-aligned to the grid's right edge, and the panel is placed at
                ' btnEdit.Left minus OK_Button.Left.
                btnEdit.Left = .Width + .Left - btnEdit.Width
                TableLayoutPanel1.Left = btnEdit.Left - OK_Button.Left
            End With

            ' After loading, the blue copy highlight is reapplied; if the source channel has lost
            ' its signal, the copy is cancelled through btnEscape instead.
            If LoadFlag = 2 Then
                If stCopyRow <> -1 Then
                    If gInputTiming(stCopyRow).Signal Then
                        For I = 0 To grdInput.ColumnCount - 1
                            grdInput.Rows(stCopyRow).Cells(I).Style.ForeColor = Drawing.Color.DodgerBlue
                        Next I
                    Else
                        btnEscape.PerformClick()
                    End If
                End If
            End If
            btnFlag(grdInput.CurrentCell.RowIndex)
            RefreshFlag = False
        Catch ex As Exception
            Console.Write("DisplayMe_Error!")
        End Try
    End Sub

    Private Sub mCheckinputSignal(ByVal pCh As Integer)
        If LoadFlag = 2 Then
            Me.Enabled = False
            Dim WkString As String
            Dim WkLampStatus(gInputChannelMax) As Boolean
            Dim I As Integer
            For I = 0 To gInputChannelMax - 1
                WkLampStatus(I) = gInputTiming(I).Signal
            Next
            WkString = "@GII"
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                Me.Enabled = True
                Exit Sub
            End If
            For I = 0 To gInputChannelMax - 1
                If gInputTiming(I).Signal <> WkLampStatus(I) Then
                    If gInputTiming(I).Signal = True Then
                        ' Signal is set to True before the request; btnEdit_Click treats it
                        ' reading False after GetCommandSend as "no data for this channel".
                        WkString = "@GEF,"
                        gInputTiming(I).Signal = True
                        GetCommandSend(I + 1, WkString, "", 3000)
                    End If
                End If
            Next
            ' Every other channel on a fitted board (InWearing >= 1) whose three status strings
            ' match pCh's status also has its settings fetched again.
            For I = 0 To gInputChannelMax - 1
                If I + 1 <> pCh AndAlso gStatus.InWearing(I \ 4) >= 1 Then
                    If gStatus.Input(I).Status1 = gStatus.Input(pCh - 1).Status1 AndAlso gStatus.Input(I).Status2 = gStatus.Input(pCh - 1).Status2 AndAlso gStatus.Input(I).Status3 = gStatus.Input(pCh - 1).Status3 Then
                        WkString = "@GEF,"
                        gInputTiming(I).Signal = True
                        GetCommandSend(I + 1, WkString, "", 3000)
                    End If
                End If
            Next

            Me.Enabled = True
        End If
    End Sub

    Private Sub mCheckinputSignal()
        Dim WkLampStatus(gInputChannelMax) As Boolean
        Dim WkStatus1(gInputChannelMax) As String
        Dim WkStatus2(gInputChannelMax) As String
        Dim WkStatus3(gInputChannelMax) As String
        If LoadFlag = 2 Then
            TimerEventFlag = True
            Dim WkString As String
            For I = 0 To gInputChannelMax - 1
                WkLampStatus(I) = gInputTiming(I).Signal
                WkStatus1(I) = gStatus.Input(I).Status1
                WkStatus2(I) = gStatus.Input(I).Status2
                WkStatus3(I) = gStatus.Input(I).Status3
            Next
            WkString = "@GII"
            If InStr(mSendMessage(WkString, True, 3000), WkString) = 0 Then
                TimerEventFlag = False
                Exit Sub
            End If
            For I = 0 To gInputChannelMax - 1
                If gInputTiming(I).Signal <> WkLampStatus(I) OrElse gStatus.Input(I).Status1 <> WkStatus1(I) OrElse gStatus.Input(I).Status2 <> WkStatus2(I) OrElse gStatus.Input(I).Status3 <> WkStatus3(I) Then
                    RefreshFlag = True
                    WkString = "@GEF,"
                    gInputTiming(I).Signal = True
                    GetCommandSend(I + 1, WkString, "", 3000)
                End If
                ' Pending window messages are processed after each channel, so the UI still
                ' responds when this runs on the UI thread.
                Application.DoEvents()
            Next
            TimerEventFlag = False
        End If
    End Sub

    ''' <summary>
    ''' LoadFlag stays 0 during the first DisplayMe, so the copy highlight and the button handlers
    ''' are inert. It becomes 2 only after stCopyRow and the button states are set. gTaskFlag(TASK_INPUTTIMING)
    ''' marks the form as open and is cleared on Disposed.
    ''' </summary>
    Private Sub frmInputList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0
        DisplayMe()
        gTaskFlag(TASK_INPUTTIMING) = True
        ' Timer1 starts before LoadFlag becomes 2, but the polls do nothing until it does.
        Timer_Initiarize()
        stCopyRow = -1
        EscapeFlag()
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Polls every 3000 ms.
    ''' </summary>
    Private Sub Timer_Initiarize()
        Timer1.Interval = 3000
        Timer1.Start()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim WkString As String
        Dim WkRowIndex As Integer
        ' Editing is refused while gStatus.FrontPowerKey is 0.
        If gStatus.FrontPowerKey = 0 Then
            Exit Sub
        End If
        ' gSetFlag(TASK_INPUTTIMING_EDIT) is cleared here and checked after the dialog closes. The list is refreshed
        ' only if it was set.
        gSetFlag(TASK_INPUTTIMING_EDIT) = False

        ' The last enumerated selected cell decides the one-based gChannelNo and the saved scroll
        ' position.
        For Each selectedCell As DataGridViewCell In grdInput.SelectedCells
            gChannelNo = selectedCell.RowIndex + 1
            WkRowIndex = grdInput.FirstDisplayedScrollingRowIndex
        Next selectedCell

        ' Stops here if the channel's board entry is 0 or less.
        If gStatus.InWearing((gChannelNo - 1) \ 4) <= 0 Then
            Exit Sub
        End If

        WkString = "@GEF,"
        gInputTiming(gChannelNo - 1).Signal = True
        ' Fetches this channel's current settings with a 7000 ms timeout; if Signal reads False
        ' afterwards, the grid is redrawn and the dialog is not opened.
        GetCommandSend(gChannelNo, WkString, "", 7000)
        If gInputTiming(gChannelNo - 1).Signal = False Then
            DisplayMe()
            Exit Sub
        End If
        ' Polling is paused while the modal editor is open and resumes afterwards, whether or not
        ' anything was saved.
        Timer1.Stop()
        With frmVideoInputTimingEdit
            .ShowDialog()
            ' The default form instance is disposed, so the next ShowDialog works on a fresh
            ' instance.
            .Dispose()
        End With
        If gSetFlag(TASK_INPUTTIMING_EDIT) Then
            mCheckinputSignal(gChannelNo)

            ' DisplayMe rebuilds the rows, so the selection, the button states and the scroll
            ' position are restored afterwards.
            DisplayMe()
            grdInput.Rows(gChannelNo - 1).Selected = True
            btnFlag(gChannelNo - 1)
            If WkRowIndex <> -1 Then
                grdInput.FirstDisplayedScrollingRowIndex = WkRowIndex
            Else
                grdInput.FirstDisplayedScrollingRowIndex = gChannelNo - 1
            End If
        End If
        Timer1.Start()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Marks the row of the last selected cell as the copy source, but only if that channel has a
    ''' signal; an earlier source is unhighlighted first.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim I As Integer
        Dim WkSelectRow As Integer
        If LoadFlag = 2 Then
            For Each SelectRowIndex As DataGridViewCell In grdInput.SelectedCells
                WkSelectRow = SelectRowIndex.RowIndex
            Next SelectRowIndex
            If gInputTiming(WkSelectRow).Signal = False Then
                Exit Sub
            End If
            If Not stCopyRow = -1 Then
                btnEscape_Click(sender, e)
            End If
            For I = 0 To grdInput.ColumnCount - 1
                grdInput.Rows(WkSelectRow).Cells(I).Style.ForeColor = Drawing.Color.DodgerBlue
            Next I
            stCopyRow = WkSelectRow
            EscapeFlag()
        End If
    End Sub

    ''' <summary>
    ''' Restores the source row's cell colours, clears stCopyRow and disables Paste and Escape.
    ''' </summary>
    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        If LoadFlag = 2 Then
            If stCopyRow <> -1 Then
                Dim I As Integer
                For I = 0 To grdInput.ColumnCount - 1
                    grdInput.Rows(stCopyRow).Cells(I).Style.ForeColor = stColor
                Next I
                stCopyRow = -1
                EscapeFlag()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pastes into the row of the last selected cell: it copies the display columns from 2 onward,
    ''' copies the gInputTiming record, writes it with SaveMe, then fetches and redraws.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim WkString(3) As String
        Dim WkSelectRow As Integer
        Dim WkSelectRowRoll As Integer
        Dim I As Integer
        If LoadFlag = 2 Then
            If stCopyRow = -1 Then
                Exit Sub
            End If
            For Each selectedCell As DataGridViewCell In grdInput.SelectedCells
                WkSelectRow = selectedCell.RowIndex
                WkSelectRowRoll = grdInput.FirstDisplayedScrollingRowIndex
            Next selectedCell
            If gInputTiming(WkSelectRow).Signal = False Then
                Exit Sub
            End If
            ' A non-empty board cell in the target row asks the user to confirm before
            ' overwriting.
            If grdInput.Rows(WkSelectRow).Cells(1).Value <> "" Then
                If MsgBox(My.Resources.STR115,
                    MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If

            ' Columns 0 and 1 (label and board) keep the target's own values.
            For I = 2 To grdInput.ColumnCount - 1
                grdInput.Rows(WkSelectRow).Cells(I).Value = grdInput.Rows(stCopyRow).Cells(I).Value
            Next I

            gInputTiming(WkSelectRow).Copy(gInputTiming(stCopyRow), gInputTiming(WkSelectRow))

            If SaveMe(WkSelectRow + 1) Then
                MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
            ' The result message is shown before the signal check and redraw, whether the save
            ' succeeded or not.
            mCheckinputSignal(WkSelectRow + 1)

            DisplayMe()
            grdInput.Rows(WkSelectRow).Selected = True

            btnFlag(WkSelectRow)
            If WkSelectRowRoll <> -1 Then
                grdInput.FirstDisplayedScrollingRowIndex = WkSelectRowRoll
            Else
                grdInput.FirstDisplayedScrollingRowIndex = WkSelectRow
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the selected channel's record, redraws, then writes it with SaveMe; the board must be
    ''' fitted and the user must confirm.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim WkSelectRow As Integer
        Dim WkScrollRow As Integer
        If LoadFlag = 2 Then
            For Each selectedCell As DataGridViewCell In grdInput.SelectedCells
                WkSelectRow = selectedCell.RowIndex
                WkScrollRow = grdInput.FirstDisplayedScrollingRowIndex
            Next selectedCell
            If gStatus.InWearing(WkSelectRow \ 4) <= 0 Then
                Exit Sub
            End If
            If MsgBox(My.Resources.STR034,
                MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            gInputTiming(WkSelectRow).Clear()
            mCheckinputSignal(WkSelectRow + 1)

            DisplayMe()
            grdInput.Rows(WkSelectRow).Selected = True
            If WkScrollRow <> -1 Then
                grdInput.FirstDisplayedScrollingRowIndex = WkScrollRow
            Else
                grdInput.FirstDisplayedScrollingRowIndex = WkSelectRow
            End If
            ' Pending messages are processed so the redrawn grid can paint before SaveMe's
            ' exchanges.
            Application.DoEvents()
            If SaveMe(WkSelectRow + 1) Then
                MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
            btnFlag(WkSelectRow)
        End If
    End Sub

    ''' <summary>
    ''' The menu items and double-clicks go through PerformClick, which does nothing while the
    ''' button is disabled, so the enabling done by btnFlag also governs these entry points.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        btnEscape.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()
    End Sub

    Private Sub grdInput_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInput.CellContentDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub grdInput_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdInput.CellDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub grdInput_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdInput.Scroll
        grdInput.Select()
    End Sub

    ''' <summary>
    ''' Copy, Delete, Edit and the context menu are enabled only outside demo mode, without a
    ''' timeout, with a board entry of 0 or more and with a signal on the channel; otherwise they
    ''' and Paste are disabled, and Escape is left as it was.
    ''' </summary>
    Private Sub btnFlag(ByVal SelectionRowIndex As Integer)
        If stDemoFlag = False AndAlso gTimeOutFlag = False Then
            ' Int(SelectionRowIndex / 4) gives the same board entry as SelectionRowIndex \ 4 for
            ' non-negative rows.
            If gStatus.InWearing(Int(SelectionRowIndex / 4)) >= 0 Then
                If gInputTiming(SelectionRowIndex).Signal Then
                    btnCopy.Enabled = True
                    btnDelete.Enabled = True
                    btnEdit.Enabled = True
                    ContextMenuStrip1.Enabled = True
                    EscapeFlag()
                    EscapeFlagInBoard(SelectionRowIndex)
                    Exit Sub
                End If
            End If
        End If
        btnCopy.Enabled = False
        btnPaste.Enabled = False
        btnDelete.Enabled = False
        btnEdit.Enabled = False
        ContextMenuStrip1.Enabled = False
    End Sub

    ''' <summary>
    ''' Escape and Paste are enabled only while a copy source exists.
    ''' </summary>
    Private Sub EscapeFlag()
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            btnPaste.Enabled = False
        Else
            btnEscape.Enabled = True
            btnPaste.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Overrides EscapeFlag so that Paste is enabled only when the target and source channels
    ''' (one-based) are on the same input board.
    ''' </summary>
    Private Sub EscapeFlagInBoard(ByVal selectionRowIndex As Integer)
        If stCopyRow <> -1 Then
            If selectionRowIndex <> -1 Then
                If IsSameInputBoard(selectionRowIndex + 1, stCopyRow + 1) Then
                    btnPaste.Enabled = True
                Else
                    btnPaste.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub grdInput_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInput.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the button states in step with the current row.
    ''' </summary>
    Private Sub grdInput_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdInput.SelectionChanged
        btnFlag(grdInput.CurrentCell.RowIndex)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A tick is skipped while gTaskFlag(TASK_INPUTTIMING_EDIT) is set or while a previous poll is still running.
        If Not gTaskFlag(TASK_INPUTTIMING_EDIT) AndAlso Not TimerEventFlag Then
            ' A true stConnectFlag polls on the UI thread through TimerEventRS; otherwise
            ' TimerEventTCP polls on a BackgroundWorker.
            If stConnectFlag Then
                TimerEventRS()
            Else
                TimerEventTCP()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The selected row is captured before the poll, because a redraw rebuilds the rows and loses
    ''' the selection.
    ''' </summary>
    Private Sub TimerEventRS()
        Dim i As Integer
        For Each selectedCell As DataGridViewCell In grdInput.SelectedCells
            i = selectedCell.RowIndex
        Next selectedCell
        mCheckinputSignal()

        If RefreshFlag Then
            DisplayMe()
            grdInput.Rows(i).Selected = True
            btnFlag(i)
        End If
    End Sub

    ''' <summary>
    ''' A new BackgroundWorker runs each poll off the UI thread; its completion handler redraws when
    ''' needed.
    ''' </summary>
    Private Sub TimerEventTCP()
        Dim bwTimerEvent As BackgroundWorker = New BackgroundWorker()
        AddHandler bwTimerEvent.DoWork,
            Sub()
                mCheckinputSignal()
            End Sub
        AddHandler bwTimerEvent.RunWorkerCompleted,
            Sub()
                TimerEvent_RunWorkerCompleted()
            End Sub
        bwTimerEvent.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Me.Invoke runs DisplayMe on the form's thread; after that, the selected row and the button
    ''' states are restored.
    ''' </summary>
    Private Sub TimerEvent_RunWorkerCompleted()
        If RefreshFlag Then
            Dim I As Integer
            For Each selectedCell As DataGridViewCell In grdInput.SelectedCells
                I = selectedCell.RowIndex
            Next selectedCell
            Dim DisplayMeController As DisplayController = New DisplayController(AddressOf DisplayMe)
            Me.Invoke(DisplayMeController)
            grdInput.Rows(I).Selected = True
            btnFlag(I)
        End If
    End Sub

End Class

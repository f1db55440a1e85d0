' Shows each video input channel's settings in a grid and lets the user edit, copy, paste or clear
' a channel, sending the result to the device. DisplayMe rebuilds the grid from gInput and
' gStatus, using the Set* formatters to turn stored values into text. Each formatter shows "---"
' when a setting does not apply to the board fitted in that channel's slot. Paste and delete
' change gInput first, then call SaveMe to send the channel's commands. stCopyRow and LoadFlag are
' shared by the button handlers and decide which actions are enabled.
Imports BRIVIRIO
Imports BRIVIRIO.FlexGrid
Imports BRIVIRIOAsideApplicationFramework

Public Class frmVideoInputSetting
    ''' <summary>
    ''' Zero-based grid row of the channel marked by Copy, or -1 when nothing is marked; EscapeFlag
    ''' and CanPaste read it to enable Escape and Paste.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Fore color that Escape puts back on the marked row's cells.
    ''' </summary>
    Private stColor As Color
    Private stClentRow As Integer
    ''' <summary>
    ''' Set to 0 while the form loads and to 2 once loading is done; the handlers act only at 2, so
    ''' events raised while the first grid is built are ignored.
    ''' </summary>
    Private LoadFlag As Integer
    Private Property ControlDisplayAdapter As New ControlDisplayAdapter

    ''' <summary>
    ''' Clears the task flag that the Load handler set, marking this input list as closed.
    ''' </summary>
    Private Sub frmVideoInput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_INPUT) = False
    End Sub

    ''' <summary>
    ''' Sends one channel's settings to the device, with pNo a 1-based channel number, and returns
    ''' True only when every command sent is echoed back. Each command is checked by looking for its
    ''' own text in the reply, with a 3000 wait value. The first mismatch closes the link and
    ''' returns False, so the commands after it are not sent. The board index is Fix((pNo - 1) / 4)
    ''' because each board holds four channels, so pNo 6 gives 5 / 4 = 1.25, which is board 1. If
    ''' mOpen fails, nothing is sent and the result is False.
    ''' </summary>
    Private Function SaveMe(pNo As Integer)
        Dim str As String

        SaveMe = False

        If mOpen() = True Then

            '設定
            If gStatus.InWearing(Fix((pNo - 1) / 4)) <> WEAR_FD14H And gStatus.InWearing(Fix((pNo - 1) / 4)) <> WEAR_FD12UL Then

                If Not (InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or IsDALSAVEL2Series()) Then
                    ' A negative equalizer value, such as the -1 written by Delete, means there is
                    ' no setting, so the command is skipped. For example, channel 5 with value 1
                    ' sends "@SIQ,5,1".
                    If gInput.InputPort(pNo - 1).Equlaizer >= 0 Then
                        str = "@SIQ," & pNo & "," & gInput.InputPort(pNo - 1).Equlaizer
                        If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                            mClose()
                            Exit Function
                        End If
                    End If
                End If

                ' Signal check is not sent for a WEAR_FS08 board in the series that
                ' IsDALSAVEL2Series detects, which matches SetSignalCheck showing "---" for that
                ' case.
                If Not (IsDALSAVEL2Series() And gStatus.InWearing(Fix((pNo - 1) / 4)) = WEAR_FS08) Then
                    str = "@SDT," & pNo & "," & gInput.InputPort(pNo - 1).SignalCheck
                    If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                        mClose()
                        Exit Function
                    End If
                End If
                str = "@SHE," & pNo & "," & gInput.InputPort(pNo - 1).HDCP
                If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
            'SDI基盤の場合
            If gStatus.InWearing(Fix((pNo - 1) / 4)) = WEAR_FD14H Or gStatus.InWearing(Fix((pNo - 1) / 4)) = WEAR_FD12UL Then
                ' Sends the primary and secondary audio groups together as two comma-separated
                ' fields.
                str = "@SAG," & pNo & "," & gInput.InputPort(pNo - 1).SDIInputAudioGroup.PrimaryAudio & "," & gInput.InputPort(pNo - 1).SDIInputAudioGroup.SecoundaryAudio
                If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'SDIDualの場合
            If gStatus.InWearing(Fix((pNo - 1) / 4)) = WEAR_FD14H Then
                str = "@SDU," & pNo & "," & gInput.InputPort(pNo - 1).SDIDualStreamSelect
                If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'SDIGearBoxModeの場合
            If gStatus.InWearing(Fix((pNo - 1) / 4)) = WEAR_FD12UL And stGIVMachineName <> "DALSAVEL-S64U" Then
                ' Gear box mode is set per board, so the number sent is the 1-based board number:
                ' channel 6 gives Fix(5 / 4) + 1 = 2.
                Dim Chnnel As Double = Fix((pNo - 1) / 4) + 1
                str = "@SIG," & Chnnel & "," & gInput.InputPort(Fix((pNo - 1) / 4)).SDIInputGearBoxMode
                If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'DALSAVEL2 Sereise
            If IsDALSAVEL2Series() And gStatus.InWearing(Fix((pNo - 1) / 4)) <> WEAR_FD12UL Then
                str = "@SAW," & pNo & "," & gInput.InputPort(pNo - 1).AudioStableWait
                If InStr(mSendMessage(str, True, 3000), str) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
            ' The link is closed on success as well as on each failure path above.
            mClose()
            SaveMe = True
        End If
    End Function
    ''' <summary>
    ''' Turns the stored equalizer value into grid text: 0 and 1 give the off and auto strings on
    ''' non-SDI boards, and anything else gives "---", including the -1 left by Delete.
    ''' </summary>
    Private Function SetEqulaizer(channel As Integer, pValue As Integer) As String
        If gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD14H And gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD12UL Then
            Select Case pValue
                Case 0
                    SetEqulaizer = My.Resources.STR_OFF_LM
                Case 1
                    SetEqulaizer = My.Resources.STR_AUTO
                Case Else
                    SetEqulaizer = "---"
            End Select
        Else
            Select Case pValue
                Case Else
                    SetEqulaizer = "---"
            End Select
        End If
    End Function
    ''' <summary>
    ''' Formats the signal check time. -2, -1, 0 and 1 are special cases, and any other value is
    ''' shown as seconds, so 5 becomes "5 " followed by the seconds string. The series/WEAR_FS08
    ''' check runs first and overrides the board test.
    ''' </summary>
    Private Function SetSignalCheck(channel As Integer, pValue As Integer) As String
        If IsDALSAVEL2Series() And gStatus.InWearing(Fix((channel - 1) / 4)) = WEAR_FS08 Then
            SetSignalCheck = "---"
        Else
            If gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD14H And gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD12UL Then
                Select Case pValue
                    Case -2
                        SetSignalCheck = "---"
                    Case -1
                        SetSignalCheck = "---"
                    Case 0
                        SetSignalCheck = My.Resources.STR_OFF_LM
                    Case 1
                        SetSignalCheck = My.Resources.STR_AUTO
                    Case Else
                        SetSignalCheck = pValue & " " & My.Resources.STR_SEC
                End Select
            Else
                Select Case pValue
                    Case Else
                        SetSignalCheck = "---"
                End Select
            End If
        End If
    End Function
    ''' <summary>
    ''' Formats the HDCP setting. The listed models have a third state (HDCP 2.2 at value 2), while
    ''' other models show only disable/enable. SDI boards always show "---".
    ''' </summary>
    Private Function SetHDCP(channel As Integer, pValue As Integer) As String
        If gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD14H And gStatus.InWearing(Fix((channel - 1) / 4)) <> WEAR_FD12UL Then
            ' InStr matches substrings, so a name containing "DALSAVEL-S64" also covers "DALSAVEL-S64U". The
            ' models listed here show three HDCP states, all others show two.
            If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Then
                Select Case pValue
                    Case 0
                        SetHDCP = My.Resources.STR_DISABLE
                    Case 1
                        SetHDCP = My.Resources.STR_HDCP1_4
                    Case 2
                        SetHDCP = My.Resources.STR_HDCP2_2
                    Case Else
                        SetHDCP = "---"
                End Select
            Else
                Select Case pValue
                    Case 0
                        SetHDCP = My.Resources.STR_DISABLE
                    Case 1
                        SetHDCP = My.Resources.STR_ENABLE
                    Case Else
                        SetHDCP = "---"
                End Select
            End If
        Else
            Select Case pValue
                Case Else
                    SetHDCP = "---"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Builds text like "PRI:&lt;group&gt;1 SEC:&lt;group&gt;3" from the two audio groups. Each
    ''' group must be 1 to 4, and if either one is not, the whole result becomes "---" rather than
    ''' half a label.
    ''' </summary>
    Private Function SetSDIInputAudioGroup(channel As Integer, pValue As SDIInputAudioGroup) As String
        Dim pno As Double = Fix((channel - 1) / 4)
        If gStatus.InWearing(pno) = WEAR_FD14H Or gStatus.InWearing(pno) = WEAR_FD12UL Then
            Select Case pValue.PrimaryAudio
                Case 1
                    SetSDIInputAudioGroup = "PRI:" & My.Resources.STR_Group & "1"
                Case 2
                    SetSDIInputAudioGroup = "PRI:" & My.Resources.STR_Group & "2"
                Case 3
                    SetSDIInputAudioGroup = "PRI:" & My.Resources.STR_Group & "3"
                Case 4
                    SetSDIInputAudioGroup = "PRI:" & My.Resources.STR_Group & "4"
                Case Else
                    SetSDIInputAudioGroup = "---"
                    ' Leaving here stops the secondary part from being appended to "---".
                    Exit Function
            End Select
            Select Case pValue.SecoundaryAudio
                Case 1
                    SetSDIInputAudioGroup = SetSDIInputAudioGroup & " SEC:" & My.Resources.STR_Group & "1"
                Case 2
                    SetSDIInputAudioGroup = SetSDIInputAudioGroup & " SEC:" & My.Resources.STR_Group & "2"
                Case 3
                    SetSDIInputAudioGroup = SetSDIInputAudioGroup & " SEC:" & My.Resources.STR_Group & "3"
                Case 4
                    SetSDIInputAudioGroup = SetSDIInputAudioGroup & " SEC:" & My.Resources.STR_Group & "4"
                Case Else
                    SetSDIInputAudioGroup = "---"
                    Exit Function
            End Select
        Else
            SetSDIInputAudioGroup = "---"
        End If
    End Function
    ''' <summary>
    ''' Stream 1 or 2 is shown only for WEAR_FD14H boards; every other board, and any other value,
    ''' shows "---".
    ''' </summary>
    Private Function SetSDIDualStreamSelect(channel As Integer, pValue As Integer) As String
        Dim pno As Double = Fix((channel - 1) / 4)
        If gStatus.InWearing(pno) = WEAR_FD14H Then
            Select Case pValue
                Case 1
                    SetSDIDualStreamSelect = My.Resources.STR_Stream1
                Case 2
                    SetSDIDualStreamSelect = My.Resources.STR_Stream2
                Case Else
                    SetSDIDualStreamSelect = "---"
            End Select
        Else
            Select Case pValue
                Case Else
                    SetSDIDualStreamSelect = "---"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Maps gear box mode values 0 to 4 to their mode names for WEAR_FD12UL boards; other boards
    ''' show "---".
    ''' </summary>
    Private Function SetSDIInputMode(channel As Integer, pValue As Integer) As String
        Dim pno As Double = Fix((channel - 1) / 4)
        If gStatus.InWearing(pno) = WEAR_FD12UL Then
            Select Case pValue
                Case 0
                    SetSDIInputMode = My.Resources.FollowPID
                Case 1
                    SetSDIInputMode = My.Resources._Single
                Case 2
                    SetSDIInputMode = My.Resources.Dual3G
                Case 3
                    SetSDIInputMode = My.Resources.Dual6G
                Case 4
                    SetSDIInputMode = My.Resources.Quad
            End Select
        Else
            Select Case pValue
                Case Else
                    SetSDIInputMode = "---"
            End Select
        End If
    End Function
    ''' <summary>
    ''' Maps audio stable wait 0 to 3 to off/short/mid/long on every board except WEAR_FD12UL.
    ''' </summary>
    Private Function SetStatbleWait(channel As Integer, pValue As Integer) As String
        Dim pno As Double = Fix((channel - 1) / 4)
        If gStatus.InWearing(pno) <> WEAR_FD12UL Then
            Select Case pValue
                Case 0
                    SetStatbleWait = My.Resources.OFF
                Case 1
                    SetStatbleWait = My.Resources._Short
                Case 2
                    SetStatbleWait = My.Resources.Mid
                Case 3
                    SetStatbleWait = My.Resources._Long
                Case Else
                    SetStatbleWait = "---"
            End Select
        Else
            Select Case pValue
                Case Else
                    SetStatbleWait = "---"
            End Select
        End If
    End Function
    ''' <summary>
    ''' Rebuilds every grid row from gInput, hides columns that do not apply to the connected model,
    ''' and resizes the grid and moves the buttons to fit. Callers reselect rows and restore
    ''' scrolling afterwards because the rows are cleared here.
    ''' </summary>
    Private Sub DisplayMe()
        Dim i As Integer
        Dim WidthSize As Integer
        With grdInput
            .Rows.Clear()
            If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
                ' Column 2 holds the equalizer. These models hide it, so only columns 0, 1, 3 and
                ' 4 are counted in the width.
                .Columns(2).Visible = False
                WidthSize = WidthSize + .Columns(0).Width + .Columns(1).Width + .Columns(3).Width + .Columns(4).Width
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
                    InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                ' The sum is taken over all columns, and then the hidden equalizer column's width
                ' is taken off again.
                .Columns(2).Visible = False
                For i = 0 To .ColumnCount - 1
                    WidthSize = WidthSize + .Columns(i).Width
                Next
                WidthSize = WidthSize - .Columns(2).Width
            Else
                For i = 0 To .ColumnCount - 1
                    WidthSize = WidthSize + .Columns(i).Width
                Next
            End If

            ' One row per input channel. Column order must match the column indexes used by Paste
            ' (2 for the equalizer, 3 onward for the rest).
            For i = 0 To gInputChannelMax - 1
                .Rows.Add(mDisplayInputLabel(i + 1),
                    SetInputBoard(gStatus.InWearing(Fix(i / 4))),
                    SetEqulaizer(i + 1, gInput.InputPort(i).Equlaizer),
                    SetSignalCheck(i + 1, gInput.InputPort(i).SignalCheck),
                    SetHDCP(i + 1, gInput.InputPort(i).HDCP),
                    SetSDIInputAudioGroup(i + 1, gInput.InputPort(i).SDIInputAudioGroup),
                    SetSDIDualStreamSelect(i + 1, gInput.InputPort(i).SDIDualStreamSelect),
                    SetSDIInputMode(i + 1, gInput.InputPort(Fix(i / 4)).SDIInputGearBoxMode),
                    SetStatbleWait(i + 1, gInput.InputPort(i).AudioStableWait))
            Next
            ' This model does not send the gear box command in SaveMe, and here its column (index
            ' 7) is hidden.
            If stGIVMachineName = "DALSAVEL-S64U" Then
                .Columns(7).Visible = False
            End If
            .Refresh()
            .Columns("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The grid is widened by the scroll bar width and its right margin so the visible
            ' columns fit without horizontal scrolling. The Edit button is then right-aligned with
            ' the grid, and the OK panel is placed relative to it.
            .Width = WidthSize + SystemInformation.VerticalScrollBarWidth + .Margin.Right
            btnEdit.Left = .Width + .Left - btnEdit.Width
            TableLayoutPanel1.Left = btnEdit.Left - OK_Button.Left

            ' In demo mode or after a timeout, every editing button is disabled; otherwise all are
            ' enabled here, and btnFlag and EscapeFlag narrow them afterwards.
            If stDemoFlag = True Or gTimeOutFlag = True Then
                btnCopy.Enabled = False
                btnPaste.Enabled = False
                btnEscape.Enabled = False
                btnDelete.Enabled = False
                btnEdit.Enabled = False

            Else
                btnCopy.Enabled = True
                btnPaste.Enabled = True
                btnEscape.Enabled = True
                btnDelete.Enabled = True
                btnEdit.Enabled = True

            End If

        End With
    End Sub

    ''' <summary>
    ''' Order matters: the grid is built while LoadFlag is 0 so that selection events are ignored,
    ''' the copy mark is cleared before EscapeFlag reads it, and only then is LoadFlag set to 2.
    ''' </summary>
    Private Sub frmInputList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFlag = 0

        Call DisplayMe()
        gTaskFlag(TASK_INPUT) = True
        stCopyRow = -1

        Call EscapeFlag()
        LoadFlag = 2
        Me.ControlDisplayAdapter.Subscribe(Me)

        Me.ControlDisplayAdapter.Adapt()
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the selected channel. The last selected cell sets gChannelNo
    ''' (1-based). The action is ignored when FrontPowerKey is 0 or when no board is fitted in that
    ''' channel's slot.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If gStatus.FrontPowerKey = 0 Then Exit Sub
        Dim firstRow As Integer
        gSetFlag(TASK_INPUT_EDIT) = False

        For Each lgincell As DataGridViewCell In grdInput.SelectedCells
            gChannelNo = lgincell.RowIndex + 1
            firstRow = grdInput.FirstDisplayedScrollingRowIndex
        Next

        If gStatus.InWearing(Fix((gChannelNo - 1) / 4)) > 0 Then
            With frmVideoInputSettingEdit
                .ShowDialog()
                .Dispose()
            End With

            ' The grid is rebuilt only when gSetFlag(TASK_INPUT_EDIT), reset to False above, came back True.
            If gSetFlag(TASK_INPUT_EDIT) = True Then
                DisplayMe()
                grdInput.Rows(gChannelNo - 1).Selected = True
                btnFlag(gChannelNo - 1)

                ' If the grid had no displayed row, scrolling goes to the edited row instead.
                If firstRow <> -1 Then
                    grdInput.FirstDisplayedScrollingRowIndex = firstRow
                Else
                    grdInput.FirstDisplayedScrollingRowIndex = gChannelNo - 1
                End If
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Closing is allowed only once loading has finished.
        If LoadFlag = 2 Then Me.Close()
    End Sub


    ''' <summary>
    ''' Marks the selected row as the copy source by coloring it and storing it in stCopyRow. An
    ''' earlier mark is cleared first through Escape so that only one row stays colored. Rows on an
    ''' empty slot cannot be marked.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim row As Integer
        Dim col As Integer

        If LoadFlag = 2 Then
            '選択行の取得
            For Each lgincell As DataGridViewCell In grdInput.SelectedCells
                row = lgincell.RowIndex
            Next

            If gStatus.InWearing(Fix(row / 4)) > 0 Then
                If stCopyRow <> -1 Then
                    Call btnEscape_Click(sender, e)
                End If

                For col = 0 To grdInput.ColumnCount - 1
                    grdInput.Rows(row).Cells(col).Style.ForeColor = Color.DodgerBlue
                Next

                stCopyRow = row '選択行の保存
                Call EscapeFlag()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the copy mark, restoring the row's color and setting stCopyRow back to -1, then
    ''' updates Escape and Paste.
    ''' </summary>
    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        Dim i As Integer

        If LoadFlag = 2 Then
            If stCopyRow <> -1 Then
                For i = 0 To grdInput.ColumnCount - 1
                    grdInput.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
                Next

                stCopyRow = -1
                Call EscapeFlag()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the marked row's settings onto the selected row, both in the grid and in gInput, then
    ''' sends them to the device with SaveMe. If the target's board column has text, the user must
    ''' confirm first, and Cancel stops before anything changes.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim col As Integer
        Dim row As Integer
        Dim Temp(3) As String


        If LoadFlag = 2 Then
            If stCopyRow = -1 Then Exit Sub
            '選択行の取得
            For Each lgincell As DataGridViewCell In grdInput.SelectedCells
                row = lgincell.RowIndex
            Next

            If gStatus.InWearing(Fix(row / 4)) > 0 Then
                If grdInput.Rows(row).Cells(1).Value <> "" Then
                    If MsgBox(My.Resources.STR115, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
                End If

                '同一ボードの場合
                If gStatus.InWearing(Fix(stCopyRow / 4)) = WEAR_FD12L And gStatus.InWearing(Fix(row / 4)) = WEAR_FD12L Then
                    grdInput.Rows(row).Cells(2).Value = grdInput.Rows(stCopyRow).Cells(2).Value 'イコライザ
                End If

                For col = 3 To grdInput.ColumnCount - 1
                    grdInput.Rows(row).Cells(col).Value = grdInput.Rows(stCopyRow).Cells(col).Value
                Next

                ' Copies the stored port settings from the source entry into the target entry.
                gInput.InputPort(row).Copy(gInput.InputPort(stCopyRow), gInput.InputPort(row))

                ' Gear box mode is kept per board, so it is copied between board-indexed entries
                ' and only when both boards are WEAR_FD12UL.
                If gStatus.InWearing(Fix(row / 4)) = WEAR_FD12UL And gStatus.InWearing(Fix(stCopyRow / 4)) = WEAR_FD12UL Then
                    gInput.InputPort(Fix(row / 4)).SDIInputGearBoxMode = gInput.InputPort(Fix(stCopyRow / 4)).SDIInputGearBoxMode
                End If

                '本体へのコマンドの送信
                If SaveMe(row + 1) Then MsgBox(My.Resources.STR116, vbInformation + vbOKOnly)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the selected channel's settings, redraws the grid, and sends the reset values to the
    ''' device. The confirmation comes first, so Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim row As Integer
        Dim RowIndex As Integer

        If LoadFlag = 2 Then
            '選択行の取得
            For Each lgincell As DataGridViewCell In grdInput.SelectedCells
                row = lgincell.RowIndex
                RowIndex = grdInput.FirstDisplayedScrollingRowIndex
            Next

            If gStatus.InWearing(Fix(row / 4)) > 0 Then
                If MsgBox(My.Resources.STR034, vbQuestion + vbOKCancel) = MsgBoxResult.Cancel Then Exit Sub

                '前準備
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
                    ' The listed UHD models use their own clear routine; all others use the
                    ' general one.
                    gInput.InputPort(row).ClearInUHD()
                Else
                    gInput.InputPort(row).Clear()
                End If

                Select Case gStatus.InWearing(Fix(row / 4))
                    Case WEAR_FD12L
                    Case Else
                        ' On boards other than WEAR_FD12L, the equalizer is set to -1, so the grid
                        ' shows "---" and SaveMe skips the equalizer command.
                        gInput.InputPort(row).Equlaizer = -1 'イコライザ
                End Select

                If gStatus.InWearing(Fix(row / 4)) = WEAR_FD12UL Then
                    gInput.InputPort(Fix(row / 4)).SDIInputGearBoxMode = 0
                End If

                Call DisplayMe()

                grdInput.Rows(row).Selected = True

                If RowIndex <> -1 Then
                    grdInput.FirstDisplayedScrollingRowIndex = RowIndex
                Else
                    grdInput.FirstDisplayedScrollingRowIndex = row
                End If
                ' Lets the redrawn grid paint before SaveMe waits on device replies.
                Application.DoEvents()

                If SaveMe(row + 1) Then MsgBox(My.Resources.STR016, vbInformation + vbOKOnly)

                ' Re-applies button states for the row, because DisplayMe enabled every button.
                btnFlag(row)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Context menu items call the matching button's PerformClick so they share that button's
    ''' handler and its LoadFlag and board checks.
    ''' </summary>
    Private Sub キー項目コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()

    End Sub


    Private Sub キー項目貼付ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        btnEscape.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()

    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()
    End Sub

    Private Sub grdInput_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdInput.CellContentDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub grdInput_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdInput.CellDoubleClick
        btnEdit.PerformClick()

    End Sub

    Private Sub grdInput_Scroll(sender As Object, e As ScrollEventArgs) Handles grdInput.Scroll
        ' Gives the grid focus when it is scrolled.
        grdInput.Select()

    End Sub

    ''' <summary>
    ''' Sets the editing buttons and context menu for the given zero-based row: all are disabled
    ''' after a timeout or on an empty board slot. Otherwise Paste is set first by EscapeFlag and
    ''' then overridden by the board match in EscapeFlagInBoard.
    ''' </summary>
    Private Sub btnFlag(selectionRowIndex As Integer)
        If gTimeOutFlag = False Then
            ' Rows map to boards by groups of four, so row 7 gives board 1.
            If gStatus.InWearing(Math.Floor((selectionRowIndex / 4))) > 0 Then
                btnCopy.Enabled = True
                btnDelete.Enabled = True
                btnEdit.Enabled = True
                ContextMenuStrip1.Enabled = True
                EscapeFlag()
                EscapeFlagInBoard(selectionRowIndex)
            Else
                btnCopy.Enabled = False
                btnPaste.Enabled = False
                btnDelete.Enabled = False
                btnEdit.Enabled = False
                ContextMenuStrip1.Enabled = False

            End If
        Else
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            ContextMenuStrip1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Escape and Paste are enabled only while a row is marked, and then Paste also depends on
    ''' CanPaste for the current cell.
    ''' </summary>
    Private Sub EscapeFlag()
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            btnPaste.Enabled = False
        Else
            btnEscape.Enabled = True
            btnPaste.Enabled = CanPaste()
        End If
    End Sub
    ''' <summary>
    ''' Passes both rows as 1-based channel numbers to IsSameInputBoard and enables Paste only on a
    ''' match. Nothing changes when no row is marked or no row is given.
    ''' </summary>
    Private Sub EscapeFlagInBoard(selectionRowIndex As Integer)
        If stCopyRow <> -1 _
                    AndAlso selectionRowIndex <> -1 Then
            If IsSameInputBoard(selectionRowIndex + 1, stCopyRow + 1) Then
                btnPaste.Enabled = True
            Else
                btnPaste.Enabled = False
            End If

        End If
    End Sub


    Private Sub grdInput_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdInput.CellContentClick

    End Sub

    Private Sub grdInput_SelectionChanged(sender As Object, e As EventArgs) Handles grdInput.SelectionChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Uses the current cell's row to refresh the button states once loading has finished.
        btnFlag(Me.grdInput.CurrentCell.RowIndex)
    End Sub

    ''' <summary>
    ''' Allows pasting only between rows of the same kind: a WEAR_FD14H source needs a WEAR_FD14H
    ''' target, and any other source needs a non-WEAR_FD14H target.
    ''' </summary>
    Private Function CanPaste() As Boolean
        If stCopyRow = -1 Then Return False
        If gStatus.InWearing(Fix(stCopyRow / 4)) = WEAR_FD14H Then
            Return gStatus.InWearing(Fix(Me.grdInput.CurrentCell.RowIndex / 4)) = WEAR_FD14H
        End If
        Return gStatus.InWearing(Fix(Me.grdInput.CurrentCell.RowIndex / 4)) <> WEAR_FD14H
    End Function

End Class

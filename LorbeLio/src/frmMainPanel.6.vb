' Builds and refreshes the output-channel grid, sends crosspoint switching commands from the input
' and output selectors, and opens the modal setting dialogs from the menus. LoadChannel lays out
' the grid and sets gRowMax, the number of three-column blocks per grid row, which DisplayChannel
' then relies on to rewrite only the text cells. btnSend1_Click turns numIN1 and numOUT1 into
' changes in gMemory(0), builds a command from that table, sends it and checks the echo. The
' dialog handlers follow the same order: check the global flags, load data, close the connection
' and LED view, show the modal dialog and dispose it, then reopen. LoadFlag = 2 gates most UI
' handlers, and stDemoFlag skips device I/O.
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form


    Private Sub LoadChannel()

        Dim i, m, iRowFrame, iColumn, iRow As Integer

        ' Buffers are indexed by zero-based output, so index i holds the texts of output i + 1.
        Dim sBuff(gOutputChannelMax - 1) As String
        Dim stBuff(gOutputChannelMax - 1) As String
        Dim iBuff(gOutputChannelMax - 1) As Integer

        Dim iRowMap(,) As Integer
        Dim stLeft As Integer

        Try
            ' The returned count is used as the number of grid rows: it sizes the first dimension
            ' of iRowMap and the number of rows added below.
            iColumn = GetNumberOfRowDataGridViewOfChannel()

            ' gRowMax is the number of three-column blocks in each grid row; for example 64
            ' outputs over 16 grid rows gives 4. The division yields a Double that is rounded when
            ' stored in the Integer gRowMax.
            gRowMax = gOutputChannelMax / iColumn
            ReDim iRowMap(iColumn - 1, gRowMax - 1)

            'Set output array
            m = 0
            ' Fills iRowMap(c, r) = r * rows + c, so grid row c shows outputs c, c + rows, c + 2 *
            ' rows and so on. With 16 rows, grid row 2 holds zero-based 2, 18, 34, 50, that is
            ' outputs 3, 19, 35 and 51.
            For iRow = 0 To gRowMax - 1
                ' The To bound is evaluated once before the loop, so reusing iColumn as both
                ' counter and bound works. On normal exit iColumn equals the row count again,
                ' which the next outer pass and the loop that adds rows both need.
                For iColumn = 0 To iColumn - 1
                    iRowMap(iColumn, iRow) = m
                    m = m + 1
                Next
            Next

            'Get all output text
            For i = 0 To gOutputChannelMax - 1
                ' Each output gets two texts from mDisplayOutput, selector 0 for the first text
                ' column of a block and selector 1 for the second.
                iBuff(i) = i + 1
                sBuff(i) = mDisplayOutput(0, iBuff(i), 0, False)
                stBuff(i) = mDisplayOutput(1, iBuff(i), 0, False)
            Next

            With grdChannel

                ' Clearing first keeps a reload from appending to the rows of an earlier load.
                .Rows.Clear()

                ' Adds one grid row per row index. Each block is label, first text, second text,
                ' and the label is taken for the one-based output number.
                For iColumn = 0 To iColumn - 1
                    ' The number of blocks passed to Rows.Add follows gRowMax: one block is 3
                    ' cells, two are 6, and any other value fills four blocks (12 cells), matching
                    ' columns 0 to 11 set up below.
                    Select Case gRowMax
                        Case 1
                            .Rows.Add(mDisplayOutputLabel(iRowMap(iColumn, 0) + 1),
                                    sBuff(iRowMap(iColumn, 0)), stBuff(iRowMap(iColumn, 0)))

                        Case 2
                            .Rows.Add(mDisplayOutputLabel(iRowMap(iColumn, 0) + 1),
                                    sBuff(iRowMap(iColumn, 0)), stBuff(iRowMap(iColumn, 0)),
                                    mDisplayOutputLabel(iRowMap(iColumn, 1) + 1),
                                    sBuff(iRowMap(iColumn, 1)), stBuff(iRowMap(iColumn, 1)))

                        Case Else
                            .Rows.Add(mDisplayOutputLabel(iRowMap(iColumn, 0) + 1),
                                    sBuff(iRowMap(iColumn, 0)), stBuff(iRowMap(iColumn, 0)),
                                    mDisplayOutputLabel(iRowMap(iColumn, 1) + 1),
                                    sBuff(iRowMap(iColumn, 1)), stBuff(iRowMap(iColumn, 1)),
                                    mDisplayOutputLabel(iRowMap(iColumn, 2) + 1),
                                    sBuff(iRowMap(iColumn, 2)), stBuff(iRowMap(iColumn, 2)),
                                    mDisplayOutputLabel(iRowMap(iColumn, 3) + 1),
                                    sBuff(iRowMap(iColumn, 3)), stBuff(iRowMap(iColumn, 3)))
                    End Select
                Next

                Dim vBar As Integer

                ' With 64 outputs the grid is only tall enough for gOutputChannelMax / (gRowMax *
                ' 2) rows; for example 64 / (2 * 2) gives 16 rows. The rest is reached with the
                ' vertical scroll bar, and the grid stays enabled so it can scroll. Rows(0) must
                ' exist; with no rows this throws and is only logged.
                If gOutputChannelMax = 64 Then
                    grdChannel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
                    ' vBar is added to the grid width below so the scroll bar gets its own space
                    ' beside the columns.
                    vBar = SystemInformation.VerticalScrollBarWidth
                    .Height = .ColumnHeadersHeight +
                            .Rows(0).Height * (gOutputChannelMax / (gRowMax * 2)) + 2
                    .Enabled = True
                Else
                    grdChannel.ScrollBars = System.Windows.Forms.ScrollBars.None
                    vBar = 0
                    ' Without scrolling, the grid is sized to show every row: header plus row
                    ' height times rows plus 2. For example, 32 outputs with gRowMax 2 gives 16
                    ' rows.
                    .Height = .ColumnHeadersHeight +
                                .Rows(0).Height * (gOutputChannelMax / gRowMax) + 2
                    .Enabled = False
                End If

                Select Case gRowMax
                    Case 1

                        ' A single block gives each of its three columns the width of lblIN.
                        .Columns(0).Width = lblIN.Width
                        .Columns(1).Width = lblIN.Width
                        .Columns(2).Width = lblIN.Width

                        ' On DALSAVEL2 the third column is left out of the width and hidden, so
                        ' only label and first text remain.
                        If IsDALSAVEL2Series() = True Then
                            .Width = .Columns(0).Width + .Columns(1).Width + vBar
                            .Columns(2).Visible = False
                        Else
                            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + vBar
                        End If

                        ' Centres the grid in the space right of Me.stLeft. For example, stWidth
                        ' 600, Me.stLeft 20 and width 300 leave 280, so Left = 20 + 140 = 160.
                        ' lblCrossPointEx follows the grid.
                        stLeft = stWidth - (Me.stLeft + .Width)
                        .Left = Me.stLeft + stLeft / 2
                        lblCrossPointEx.Left = .Left

                    Case 2
                        .Columns(0).Width = lblIN.Width
                        .Columns(1).Width = .Columns(0).Width
                        .Columns(2).Width = .Columns(0).Width
                        .Columns(3).Width = .Columns(0).Width
                        .Columns(4).Width = .Columns(0).Width
                        .Columns(5).Width = .Columns(0).Width
                        .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width +
                                .Columns(4).Width + .Columns(5).Width + vBar

                        stLeft = stWidth - (Me.stLeft + .Width)
                        ' With two blocks the grid is aligned to the group box offsets instead of
                        ' being centred.
                        .Left = grpAll.Left + grpChannel.Left
                        lblCrossPointEx.Left = .Left

                    Case Else
                        ' With four blocks all twelve columns take the width of lblIN.
                        .Columns(0).Width = lblIN.Width
                        .Columns(1).Width = .Columns(0).Width
                        .Columns(2).Width = .Columns(0).Width
                        .Columns(3).Width = .Columns(0).Width
                        .Columns(4).Width = .Columns(0).Width
                        .Columns(5).Width = .Columns(0).Width
                        .Columns(6).Width = .Columns(0).Width
                        .Columns(7).Width = .Columns(0).Width
                        .Columns(8).Width = .Columns(0).Width
                        .Columns(9).Width = .Columns(0).Width
                        .Columns(10).Width = .Columns(0).Width
                        .Columns(11).Width = .Columns(0).Width

                        .Left = Me.stLeft + stLeft / 2
                        lblCrossPointEx.Left = .Left

                End Select

                ' Every column is made visible first (but the audio column of a single block on
                ' DALSAVEL2) and the blocks beyond gRowMax are hidden next, so visibility from an
                ' earlier load never carries over.
                .Columns(0).Visible = True
                .Columns(1).Visible = True
                .Columns(2).Visible = Not (gRowMax = 1 AndAlso IsDALSAVEL2Series())
                .Columns(3).Visible = True
                .Columns(4).Visible = True
                .Columns(5).Visible = True
                .Columns(6).Visible = True
                .Columns(7).Visible = True
                .Columns(8).Visible = True
                .Columns(9).Visible = True
                .Columns(10).Visible = True
                .Columns(11).Visible = True

                ' Hides the blocks past gRowMax. Any value other than 1 or 2 keeps all four blocks
                ' shown.
                Select Case gRowMax
                    Case 1
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                        .Columns(5).Visible = False
                        .Columns(6).Visible = False
                        .Columns(7).Visible = False
                        .Columns(8).Visible = False
                        .Columns(9).Visible = False
                        .Columns(10).Visible = False
                        .Columns(11).Visible = False
                    Case 2
                        .Columns(6).Visible = False
                        .Columns(7).Visible = False
                        .Columns(8).Visible = False
                        .Columns(9).Visible = False
                        .Columns(10).Visible = False
                        .Columns(11).Visible = False
                End Select

                ' Centres text in row headers, column headers and cells.
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Refresh()

            End With

        Catch ex As Exception
            ' Errors are only written to the console, so a failure can leave the grid partly
            ' built.
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the text cells of the existing rows without rebuilding them. LoadChannel must have
    ''' run, so that the rows exist and gRowMax matches the layout.
    ''' </summary>
    Private Sub DisplayChannel()

        Dim i, n, iRowFrame, iColumn, iRow As Integer

        Dim sBuff(gOutputChannelMax - 1) As String
        Dim stBuff(gOutputChannelMax - 1) As String
        Dim iBuff(gOutputChannelMax - 1) As Integer

        Try
            ' Grid row count from outputs per block; for example 64 / 4 = 16. Fix truncates any
            ' fraction.
            iColumn = CInt(Fix(gOutputChannelMax / gRowMax))

            Dim iRowMap(iColumn - 1, gRowMax - 1) As Integer

            'Set output array 
            i = 0
            ' Same mapping as LoadChannel, so each row and block addresses the output that
            ' LoadChannel put there.
            For iRow = 0 To gRowMax - 1
                For iColumn = 0 To iColumn - 1
                    iRowMap(iColumn, iRow) = i
                    i = i + 1
                Next
            Next

            'Get all output text
            For i = 0 To gOutputChannelMax - 1
                iBuff(i) = i + 1
                sBuff(i) = mDisplayOutput(0, iBuff(i), 0, False)
                stBuff(i) = mDisplayOutput(1, iBuff(i), 0, False)
            Next

            iColumn = 0
            ' For block b, the texts go to columns 1 + 3b and 2 + 3b, and the label column 3b is
            ' left alone. For example, block 2 of row 5 with 16 rows writes columns 7 and 8 with
            ' zero-based output 2 * 16 + 5 = 37, that is output 38.
            For iRowFrame = 0 To grdChannel.RowCount - 1
                For iRow = 0 To gRowMax - 1
                    grdChannel.Item(1 + iRow * 3, iRowFrame).Value = sBuff(iRowMap(iRowFrame, iRow))
                    grdChannel.Item(2 + iRow * 3, iRowFrame).Value = stBuff(iRowMap(iRowFrame, iRow))
                    iColumn = iColumn + 1


                Next
            Next

            grdChannel.Refresh()

        Catch ex As Exception
            Console.WriteLine("DisplayChannel Error=" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a switching command for the input in numIN1 to the output in numOUT1. A value of 0 in
    ''' numOUT1 means every output.
    ''' </summary>
    Private Sub btnSend1_Click(sender As Object, e As EventArgs) Handles btnSend1.Click

        Try
            Dim i As Integer
            Dim cHead As String
            Dim sMsg As String

            ' Acts only after loading has finished, with no timeout pending and with the front
            ' power key state not 0.
            If LoadFlag <> 2 Then Exit Sub
            If gTimeOutFlag Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub

            ' Each wait is a bounded spin of up to 32766 checks with no sleep, and the send goes
            ' ahead even if the flag is still set.
            For i = 0 To 32765
                If gSendFlag = False Then Exit For
            Next

            For i = 0 To 32765
                If gBusyFlag = False Then Exit For
            Next

            ' Zero is allowed for either selector, so only nonzero values are checked against
            ' valid channels.
            If 0 < numIN1.Value Then
                Dim iOut As Integer
                iOut = CInt(numIN1.Value)
                If mChkInCh(iOut) = False Then Exit Sub
            End If

            If 0 < numOUT1.Value Then
                Dim iOut As Integer
                iOut = CInt(numOUT1.Value)
                If mChkOutCh(iOut) = False Then Exit Sub
            End If

            ' gSwitchingMode picks the command and which fields of gMemory(0).Output change: 0
            ' sets video and audio, 1 sets video, 2 sets audio, and any other value sets both and
            ' always uses @IOS.
            Select Case gSwitchingMode
                Case 0
                    ' In mode 0 the prefix depends on the series.
                    If IsDALSAVEL2Series() = True Then
                        sMsg = "@SSW"
                    Else
                        sMsg = "@IOS"
                    End If

                    'one output card port
                    If numOUT1.Value = 0 Then
                        'all port
                        If numIN1.Value = 0 Then
                            ' IN 0 with all outputs sends just the pair 0,0, and Exit Select skips
                            ' the per-output list and leaves gMemory unchanged.
                            sMsg = sMsg & "," & 0 & "," & 0
                            Exit Select
                        Else
                            ' A nonzero input with all outputs routes every output to that input.
                            For i = 0 To (gOutputChannelMax - 1)
                                gMemory(0).Output(i).Video = CInt(numIN1.Value)
                                gMemory(0).Output(i).Audio = CInt(numIN1.Value)
                            Next
                        End If
                    Else
                        'one port
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Video = CInt(numIN1.Value)
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Audio = CInt(numIN1.Value)
                    End If

                    ' Appends "input,output" for every output whose stored video input is 0 or
                    ' more and accepted by mChkInOutCh, with the output one-based. For example, IN
                    ' 3 and OUT 5 with every other output holding a negative value gives
                    ' "@IOS,3,5". Only video values are listed, although audio was set too.
                    For i = 0 To (gOutputChannelMax - 1)
                        If 0 <= gMemory(0).Output(i).Video Then
                            If mChkInOutCh(gMemory(0).Output(i).Video, i + 1) = True Then
                                sMsg = sMsg & "," & gMemory(0).Output(i).Video & "," & i + 1
                            End If
                        End If
                    Next

                Case 1
                    sMsg = "@IOV"

                    'one output card port
                    If numOUT1.Value = 0 Then
                        'all port
                        If numIN1.Value = 0 Then
                            sMsg = sMsg & "," & 0 & "," & 0
                            Exit Select
                        Else
                            For i = 0 To (gOutputChannelMax - 1)
                                gMemory(0).Output(i).Video = CInt(numIN1.Value)
                            Next
                        End If
                    Else
                        'one port
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Video = CInt(numIN1.Value)
                    End If

                    ' Same list as mode 0, built from the video values.
                    For i = 0 To (gOutputChannelMax - 1)
                        If 0 <= gMemory(0).Output(i).Video Then
                            If mChkInOutCh(gMemory(0).Output(i).Video, i + 1) = True Then
                                sMsg = sMsg & "," & gMemory(0).Output(i).Video & "," & i + 1
                            End If
                        End If
                    Next

                Case 2
                    sMsg = "@IOA"

                    'one output card port
                    If numOUT1.Value = 0 Then
                        'all port
                        If numIN1.Value = 0 Then
                            sMsg = sMsg & "," & 0 & "," & 0
                            Exit Select
                        Else
                            For i = 0 To (gOutputChannelMax - 1)
                                gMemory(0).Output(i).Audio = CInt(numIN1.Value)
                            Next
                        End If
                    Else
                        'one port
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Audio = CInt(numIN1.Value)
                    End If

                    ' Mode 2 builds the list from the audio values instead.
                    For i = 0 To gOutputChannelMax - 1
                        If 0 <= gMemory(0).Output(i).Audio Then
                            If mChkInOutCh(gMemory(0).Output(i).Audio, i + 1) = True Then
                                sMsg = sMsg & "," & gMemory(0).Output(i).Audio & "," & i + 1
                            End If
                        End If
                    Next

                ' This branch has no 0,0 shortcut: IN 0 stores 0 in the chosen outputs, and those
                ' pairs are listed if mChkInOutCh accepts them.
                Case Else
                    'one output card port
                    If numOUT1.Value = 0 Then
                        'all port
                        For i = 0 To (gOutputChannelMax - 1)
                            gMemory(0).Output(i).Video = CInt(numIN1.Value)
                            gMemory(0).Output(i).Audio = CInt(numIN1.Value)
                        Next
                    Else
                        'one port
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Video = CInt(numIN1.Value)
                        gMemory(0).Output(CInt(numOUT1.Value - 1)).Audio = CInt(numIN1.Value)
                    End If

                    sMsg = "@IOS"
                    For i = 0 To (gOutputChannelMax - 1)
                        If 0 <= gMemory(0).Output(i).Video Then
                            If mChkInOutCh(gMemory(0).Output(i).Video, i + 1) = True Then
                                sMsg = sMsg & "," & gMemory(0).Output(i).Video & "," & i + 1
                            End If
                        End If
                    Next
            End Select

            ' cHead keeps the sent command, because sMsg is overwritten with the reply.
            cHead = sMsg

            sMsg = mSendMessage(cHead, True, 10000)

            ' The reply must echo the sent command. If it does not, the connection is
            ' closed and reopened and the selection display is left as it was.
            If InStr(sMsg, cHead) = 0 Then
                mClose()
                mOpen()
            Else
                ' The selection display is refreshed only after the device echoed the command.
                DisplayChannelSelect(True)
            End If

        Catch ex As Exception
            Console.WriteLine("btnSend1_Click Error = " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Does nothing in demo mode. Otherwise gfrmLedView decides whether the LED view is reused
    ''' (restored if minimized, then activated) or shown. Exceptions are ignored.
    ''' </summary>
    Private Sub frmView_Click(sender As Object, e As EventArgs) Handles btnCrossPoint.Click

        Try
            If stDemoFlag Then
                Exit Sub
            End If

            If gfrmLedView Then
                If frmLEDView.WindowState = FormWindowState.Minimized Then
                    frmLEDView.WindowState = FormWindowState.Normal
                End If
                frmLEDView.Activate()
            Else
                frmLEDView.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub numIN1_Enter(sender As Object, e As EventArgs) Handles numIN1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numIN1_LostFocus(sender As Object, e As EventArgs) Handles numIN1.LostFocus
        mNumericUpDownLostFocus(numIN1)
    End Sub

    Private Sub numOUT1_Enter(sender As Object, e As EventArgs) Handles numOUT1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numOUT1_GotFocus(sender As Object, e As EventArgs) Handles numOUT1.GotFocus
    End Sub
    Private Sub numOUT1_LostFocus(sender As Object, e As EventArgs) Handles numOUT1.LostFocus
        mNumericUpDownLostFocus(numOUT1)
    End Sub

    ''' <summary>
    ''' Once loading has finished, a click moves focus to the preset panel.
    ''' </summary>
    Private Sub pnlLoadPresetMemory_Click(sender As Object, e As EventArgs) Handles pnlLoadPresetMemory.Click
        If LoadFlag <> 2 Then Exit Sub
        pnlLoadPresetMemory.Select()
    End Sub

    '-------------------------------------------------------------------------------
    '   EventName.....: ToolStripMenuName_Click
    '   Parameter.....: (I)sender, e
    '   Function......: Open frmName form
    '-------------------------------------------------------------------------------
    Private Sub ToolStripMenuName_Click(sender As Object, e As EventArgs) Handles ToolStripMenuName.Click
        ' Ignored until loading has finished.
        If LoadFlag <> 2 Then Exit Sub
        ' Reset before the dialog, so only a change made during this dialog triggers the reload
        ' below.
        stNameFlag = False
        frmName.ShowDialog()
        ' Disposing the default instance means the next use creates a new form.
        frmName.Dispose()
        ' LoadChannel rebuilds the label cells, so new names show in the grid.
        If stNameFlag = True Then
            Call LoadChannel()
            Call DisplayMe()
        End If
    End Sub


    ''' <summary>
    ''' Shows the front power key dialog with the device connection closed. In demo mode nothing
    ''' happens.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuFrontPowerKey.Click

        Try
            If gTimeOutFlag Then Exit Sub
            If gSendFlag Then Exit Sub

            If stDemoFlag = False Then
                Call mClose()
                Call mfrmLedViewClose()
            Else
                Exit Sub
            End If

            ' Reset first, so the blue status message appears only when the dialog set the flag.
            gSetFlag(TASK_FRONT_POWER_KEY) = False

            With frmFrontPowerKey
                .ShowDialog()
                .Dispose()
            End With

            If gSetFlag(TASK_FRONT_POWER_KEY) = True Then
                Call mToolStripStatusMsg(Color.Blue, My.Resources.STR000)
            End If

            If stDemoFlag = False Then
                ' If reopening fails, the handler stops here and the LED view stays closed.
                If mOpen() = False Then Exit Sub
                ' Runs once the connection is reopened.
                OpenInitCommand()
                Call DisplayMe()
                Call mfrmLedViewShow()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the status dialog after loading status data. It is skipped in demo mode or while a
    ''' status task runs.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuStatus.Click

        Try
            Dim stBase As Date
            Dim stTime As Date

            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag Then Exit Sub
            If gTaskFlag(TASK_STATUS) Then Exit Sub

            If stDemoFlag = False Then
                ' If the status load fails, no dialog is shown and nothing is closed.
                If LoadStatus() = False Then Exit Sub
                ' Spins until the clock passes one second after the start, which blocks the UI
                ' thread for about a second.
                stBase = Date.Now
                stTime = stBase.AddSeconds(1)
                Do
                    stBase = Date.Now
                Loop While stTime >= stBase
                ' Only the LED view is closed here; the connection itself is not closed before the
                ' dialog.
                Call mfrmLedViewClose()
            Else
                Exit Sub
            End If

            With frmStatus
                .ShowDialog()
                .Dispose()
            End With

            ' Waits another second after the dialog before reopening.
            stBase = Date.Now
            stTime = stBase.AddSeconds(1)
            Do
                stBase = Date.Now
            Loop While stTime >= stBase

            If stDemoFlag = False Then
                If mOpen() = False Then Exit Sub
                Call mfrmLedViewShow()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub pnlLoadPresetMemory_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlLoadPresetMemory.Scroll
        If LoadFlag <> 2 Then Exit Sub
        pnlLoadPresetMemory.Select()
    End Sub
    ''' <summary>
    ''' Shows the input name in lblIN. 0 shows the off text, and an empty name falls back to the
    ''' input prefix plus the number, so input 3 with no name shows STR_IN followed by 3.
    ''' </summary>
    Private Sub SetLabelIn(pValue As Integer)

        Dim stBuff As String = ""

        Try
            If pValue <> 0 Then
                ' Input names start at NAME_INPUT_START, so value 1 reads the first entry.
                stBuff = stName(NAME_INPUT_START + (pValue - 1))
                If Len(stBuff) <> 0 Then
                    lblIN.Text = stBuff
                Else
                    lblIN.Text = My.Resources.STR_IN & pValue
                End If
            Else
                lblIN.Text = My.Resources.STR_OFF_LM
            End If

        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub

    ''' <summary>
    ''' The LoadFlag check keeps value changes made during loading from updating the label. The
    ''' Decimal value is converted to Integer by the call.
    ''' </summary>
    Private Sub numIN1_ValueChanged(sender As Object, e As EventArgs) Handles numIN1.ValueChanged

        Try
            If LoadFlag <> 2 Then Exit Sub

            SetLabelIn(numIN1.Value)

        Catch ex As Exception
            Console.WriteLine("numIN1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the output name in lblOUT. 0 shows the all-outputs text, matching numOUT1 = 0 meaning
    ''' every output when sending.
    ''' </summary>
    Private Sub SetLabelOut(pValue As Integer)

        Try
            Dim stBuff As String = ""

            If pValue <> 0 Then
                ' Output names start at NAME_OUTPUT_START, and an empty name falls back to STR_OUT
                ' plus the number.
                stBuff = stName(NAME_OUTPUT_START + pValue - 1)
                If Len(stBuff) <> 0 Then
                    lblOUT.Text = stBuff
                Else
                    lblOUT.Text = My.Resources.STR_OUT & pValue
                End If
            Else
                lblOUT.Text = My.Resources.STR_ALLOUT
            End If

        Catch ex As Exception
            Console.WriteLine("SetLabelOut Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub

    Private Sub numOUT1_ValueChanged(sender As Object, e As EventArgs) Handles numOUT1.ValueChanged

        Try
            If LoadFlag <> 2 Then Exit Sub

            SetLabelOut(numOUT1.Value)

        Catch ex As Exception
            Console.WriteLine("numOUT1_ValueChanged Error = " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the input settings, closes the connection and LED view, shows the modal dialog, then
    ''' reopens. In demo mode the dialog still opens, but with no load, close or reopen.
    ''' </summary>
    Private Sub ToolStripMenuItemInputSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVideoInputSetting.Click

        Try
            If gSendFlag Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub

            If stDemoFlag = False Then
                If LoadInput() = False Then Exit Sub
                Call mClose()
                Call mfrmLedViewClose()
            End If

            With frmVideoInputSetting
                .ShowDialog()
                .Dispose()
            End With

            If stDemoFlag = False Then
                If mOpen() = False Then Exit Sub
                Call mfrmLedViewShow()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same order as the input setting handler, using the output setting load and dialog.
    ''' </summary>
    Private Sub ToolStripMenuItemOutputSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVideoOutputSetting.Click

        Try
            If gSendFlag Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub

            If stDemoFlag = False Then
                If LoadOutput() = False Then Exit Sub
                Call mClose()
                Call mfrmLedViewClose()
            End If

            With frmVideoOutputSetting
                .ShowDialog()
                .Dispose()
            End With

            If stDemoFlag = False Then
                If mOpen() = False Then Exit Sub
                Call mfrmLedViewShow()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the input timing in the foreground when stConnectFlag is set, or otherwise on a
    ''' BackgroundWorker, and then shows the timing dialog.
    ''' </summary>
    Private Sub 入力タイミングToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVideoInputTiming.Click

        Try
            If gSendFlag Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub


            ' Synchronous path: LoadInputTiming runs on the UI thread, and a failure skips the
            ' dialog.
            If stConnectFlag Then
                If LoadInputTiming() = False Then Exit Sub
                MenuStrip1.Enabled = True
                ToolStrip1.Enabled = True
                grpAll.Enabled = True
                pnlLoadPresetMemory.Enabled = True
                Call mClose()
                Call mfrmLedViewClose()
                With frmVideoInputTiming
                    .ShowDialog()
                    .Dispose()
                End With

                If stDemoFlag = False Then
                    If mOpen() = False Then Exit Sub
                    Call mfrmLedViewShow()
                End If
            Else
                ' Background path: the Boolean from LoadInputTiming becomes the worker result, and
                ' the completion handler shows the dialog.
                Dim bskBackThread As New System.ComponentModel.BackgroundWorker
                bskBackThread.WorkerSupportsCancellation = True
                bskBackThread.WorkerReportsProgress = True

                'add handler
                AddHandler bskBackThread.DoWork, Sub(workSender As Object, workArgs As System.ComponentModel.DoWorkEventArgs) workArgs.Result = LoadInputTiming()
                AddHandler bskBackThread.RunWorkerCompleted, AddressOf InThread_RunworkerCompleted

                ' Menus, toolbar, grid group and preset panel are disabled during the load so no
                ' other command starts. They are enabled again in the completion handler or in the
                ' Catch below.
                MenuStrip1.Enabled = False
                ToolStrip1.Enabled = False
                grpAll.Enabled = False
                pnlLoadPresetMemory.Enabled = False

                ' The worker is started only outside demo mode.
                If stDemoFlag = False Then
                    bskBackThread.RunWorkerAsync()
                End If
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' An exception while setting up re-enables the controls disabled above.
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            grpAll.Enabled = True
            pnlLoadPresetMemory.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Called on the UI thread that started the worker, so controls and dialogs can be used
    ''' directly. Controls are re-enabled in both outcomes, and the dialog opens only when the load
    ''' raised no error and returned True.
    ''' </summary>
    Private Sub InThread_RunworkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Try
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            grpAll.Enabled = True
            pnlLoadPresetMemory.Enabled = True

            ' OrElse reads e.Result only when e.Error is Nothing, because reading Result after a
            ' worker error throws.
            If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
                'error
            Else
                ' Same close, dialog and reopen order as the synchronous path.
                Call mClose()
                Call mfrmLedViewClose()
                With frmVideoInputTiming
                    .ShowDialog()
                    .Dispose()
                End With

                If stDemoFlag = False Then
                    If mOpen() = False Then Exit Sub
                    Call mfrmLedViewShow()
                End If
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub


End Class

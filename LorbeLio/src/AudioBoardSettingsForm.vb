''' <summary>
''' Shows one grid row per audio output channel, listing the board fitted for that channel, its
''' output lip-sync delay and its embedded-audio selection, and lets the user copy, paste, clear or
''' edit a channel's settings. Each channel is mapped to its board slot by adding up per-board
''' output counts. Changes go into the shared Audio settings object, then SaveMe sends that
''' channel's values to the device, and DisplayMe rebuilds the grid from those settings. LoadFlag
''' must reach 2 (set at the end of Load) before any button handler acts, and stCopyRow holds the
''' highlighted copy source, or -1 when there is none.
''' </summary>
Public Class AudioBoardSettingsForm
    ''' <summary>
    ''' Grid row index of the copy source, or -1 when nothing is copied; because rows are added for
    ''' channels 0, 1, 2… in order, it is also the channel index.
    ''' </summary>
    Private Property stCopyRow As Integer
    Private Property stColor As Color
    ''' <summary>
    ''' Set to 0 while the form loads and 2 once loading is done; the handlers exit while it is not
    ''' 2, and DisplayMe only re-colours the copy row when it is 2.
    ''' </summary>
    Private Property LoadFlag As Integer
    Private Property _EmbeddedAudio
    ''' <summary>
    ''' Created on first use from the board type in slot 0 and then cached, so every later call
    ''' reuses the same instance even if the slot-0 value changes.
    ''' </summary>
    Private ReadOnly Property EmbeddedAudio As IEmbeddedAudio
        Get
            If _EmbeddedAudio Is Nothing Then
                _EmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
            End If
            Return _EmbeddedAudio
        End Get
    End Property
    ''' <summary>
    ''' Clears the running-task flag that Load sets.
    ''' </summary>
    Private Sub frmVideoOutput_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_AUDIO_BOARD_SETTING) = False
    End Sub

    ''' <summary>
    ''' Rebuilds every row from the Audio settings. Any exception is swallowed, so a failure can
    ''' leave the grid partly filled with no message.
    ''' </summary>
    Private Sub DisplayMe()

        Try
            Dim maxOutputSize As Integer = EmbeddedAudio.OutputCountMax
            Dim i As Integer

            With grdOutput

                .Rows.Clear()
                Dim outputLipSyncList As Object = GetOutputLipSyncList()
                For i = 0 To maxOutputSize - 1
                    ' Channels beyond the total output count of all boards map to -1 and get no
                    ' row; this is why row indices match channel indices.
                    Dim index As Object = GetAudioWearingIndex(i)
                    If index <> -1 Then
                        If IsValidBoard Then
                            .Rows.Add(
                                mDisplayOutputLabel(i + 1),
                                SetAudioBoard(gStatus.AudioWearing(index)),
                                SetOutputLipSync(outputLipSyncList(i), i),
                                SetEmbeddedAudio(Audio.EmbeddedAudio(i), i)
                            )
                        Else
                            ' With no board in slot 0, only the label and board columns are
                            ' filled.
                            .Rows.Add(mDisplayOutputLabel(i + 1), SetAudioBoard(gStatus.AudioWearing(index)), "---", "---")
                        End If
                    End If
                Next i
                .Refresh()

                .Columns("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(0).Frozen = True
                Dim index1 = gStatus.AudioWearing(0)
            End With

            ' After a paste, delete or edit rebuilds the grid, this paints the copy source blue
            ' again.
            If LoadFlag = 2 And stCopyRow <> -1 Then
                For i = 0 To grdOutput.ColumnCount - 1
                    grdOutput.Rows(stCopyRow).Cells(i).Style.ForeColor = Color.DodgerBlue
                Next
            End If
            ' Throws if there is no current cell, and the Catch above silently skips the button
            ' update.
            ChangeEnableToButtons(grdOutput.CurrentCell.RowIndex)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes a 1-based channel number. It returns True only when the connection opens and the
    ''' device echoes both commands. Otherwise it returns False, including when mOpen fails. The
    ''' connection is closed on every path after it opens.
    ''' </summary>
    Private Function SaveMe(ByVal pNo As Integer)
        SaveMe = False

        If mOpen() Then
            Dim command As String
            Dim deviceString = EmbeddedAudio.ConvertIndexToOutputParameter(pNo - 1)
            Dim index As Object = GetAudioWearingIndex(pNo - 1)
            ' Lip sync is sent only for board types 1 and 2. For other types only @SAS is sent.
            If gStatus.AudioWearing(index) = 1 Or gStatus.AudioWearing(index) = 2 Then
                Dim lipSyncIndex As Object
                lipSyncIndex = Audio.GetLipSyncIndex(pNo - 1)

                command = "@SLO," & deviceString & "," & Audio.OutputLipSync(lipSyncIndex)
                ' A reply that does not contain the sent command text counts as failure, so @SAS
                ' is not sent.
                If InStr(mSendMessage(command, True, 3000), command) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            command = "@SAS," & deviceString & "," & Audio.EmbeddedAudio(pNo - 1)

            If InStr(mSendMessage(command, True, 3000), command) = 0 Then
                mClose()
            Else
                mClose()
                SaveMe = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns "---" unless slot 0 holds a board, the channel's board type is not 3, and the value
    ''' is between 0 and 256. For example, 40 becomes "40ms".
    ''' </summary>
    Private Function SetOutputLipSync(ByVal pValue As Integer, ByVal i As Integer) As String
        Dim ret As String = "---"
        If IsValidBoard Then
            Dim index As Object = Me.GetAudioWearingIndex(i)
            If gStatus.AudioWearing(index) <> 3 Then
                Try
                    If 0 <= pValue And pValue <= 256 Then
                        ret = pValue & "ms"
                    End If
                Catch ex As Exception
                    Console.Write("SetOutputLipSync !!! " & "pValue=" & pValue & " Error=" & ex.Message)
                End Try
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Looks up the label whose value equals pValue, so for example a pair ("X", 5) turns 5 into
    ''' "X". If several labels share a value, the first one wins; if none match, the result is
    ''' "---".
    ''' </summary>
    Private Function SetEmbeddedAudio(ByVal pValue As Integer, ByVal i As Integer) As String
        Dim ret As String = "---"
        If IsValidBoard Then
            Dim pairs = EmbeddedAudio.GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs()
            If pairs.Any(Function(pair) pair.Value = pValue) Then
                ret = pairs.First(Function(pair) pair.Value = pValue).Key
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' The row index passed in is not used. While gTimeOutFlag is set, every editing control and
    ''' the context menu are disabled.
    ''' </summary>
    Private Sub ChangeEnableToButtons(ByVal selectionRowIndex As Integer)
        If gTimeOutFlag = False Then
            Dim RowCount As Integer = selectionRowIndex + 1

            btnCopy.Enabled = True
            btnDelete.Enabled = True
            btnEdit.Enabled = True
            ContextMenuStrip1.Enabled = True
            ChangeEnableToButtonsByCopyRow()
        Else
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Paste is only ever turned off here, never on; EscapeFlag is what enables it.
    ''' </summary>
    Private Sub ChangeEnableToButtonsByCopyRow()
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            btnPaste.Enabled = False
        Else
            btnEscape.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables Escape and Paste exactly when a copy source exists.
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
    ''' DisplayMe runs while LoadFlag is 0, so no copy highlighting is applied. stCopyRow is reset
    ''' only after that.
    ''' </summary>
    Private Sub AudioBoardSettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadFlag = 0

        DisplayMe()

        stCopyRow = -1

        EscapeFlag()

        LoadFlag = 2
        gTaskFlag(TASK_AUDIO_BOARD_SETTING) = True

    End Sub

    ''' <summary>
    ''' Marks the row of the last selected cell as the copy source, painting its cells blue.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Dim cell As DataGridViewCell
        Dim iCol As Integer
        Dim iRow As Integer

        If LoadFlag <> 2 Then GoTo ExitSub
        If gTimeOutFlag = True Then GoTo ExitSub

        For Each cell In grdOutput.SelectedCells
            iRow = cell.RowIndex
        Next cell

        If IsValidBoard = False Then Exit Sub

        ' Any earlier copy source is cleared first, so only one row is ever highlighted.
        If stCopyRow <> -1 Then
            btnEscape_Click(sender, e)
        End If

        For iCol = 0 To Me.grdOutput.ColumnCount - 1
            grdOutput.Rows(iRow).Cells(iCol).Style.ForeColor = Color.DodgerBlue
        Next iCol
        stCopyRow = iRow
        EscapeFlag()
        GoTo ExitSub

ExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the lip-sync and embedded-audio columns from the copy source into the selected row,
    ''' updates Audio, redraws the grid, keeps the scroll position and saves the target channel.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim buf(3) As String
        Dim cell As DataGridViewCell
        Dim iCol As Integer
        Dim iRow1 As Integer
        Dim iRow2 As Integer

        If LoadFlag <> 2 Then GoTo ExitSub
        If gTimeOutFlag = True Then GoTo ExitSub
        If stCopyRow = -1 Then GoTo ExitSub

        For Each cell In grdOutput.SelectedCells
            iRow2 = cell.RowIndex
            iRow1 = grdOutput.FirstDisplayedScrollingRowIndex
        Next cell

        If IsValidBoard = False Then Exit Sub

        ' A target row with a board entry asks for confirmation before it is overwritten.
        If grdOutput.Rows(iRow2).Cells(1).Value <> "" Then
            If MsgBox(My.Resources.STR115, vbOKCancel + vbQuestion) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Columns 0 and 1 (channel label and board) are left as they are; only the settings
        ' columns are copied.
        For iCol = 2 To Me.grdOutput.ColumnCount - 1
            grdOutput.Rows(iRow2).Cells(iCol).Value = grdOutput.Rows(stCopyRow).Cells(iCol).Value
        Next iCol
        ' The grid cells set above are replaced when DisplayMe rebuilds from Audio, so this copy
        ' is what actually lasts.
        Audio.Copy(stCopyRow, iRow2)
        Call DisplayMe()

        grdOutput.Rows(iRow2).Selected = True
        If iRow1 <> -1 Then
            grdOutput.FirstDisplayedScrollingRowIndex = iRow1
        Else
            grdOutput.FirstDisplayedScrollingRowIndex = iRow2
        End If

        ' Grid row 0 is channel 1, hence the +1.
        If SaveMe(iRow2 + 1) = True Then
            MsgBox(My.Resources.STR116, vbInformation)
        End If
        GoTo ExitSub

ExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Restores the copy row's cells to stColor and clears the copy source.
    ''' </summary>
    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        Dim iCol As Integer

        If LoadFlag <> 2 Then GoTo ExitSub

        If stCopyRow <> -1 Then
            For iCol = 0 To Me.grdOutput.ColumnCount - 1
                grdOutput.Rows(stCopyRow).Cells(iCol).Style.ForeColor = stColor
            Next iCol
            stCopyRow = -1
            EscapeFlag()
        End If

        GoTo ExitSub

ExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Resets the selected channel's settings in Audio, redraws and saves that channel after the
    ''' user confirms.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim cell As DataGridViewCell
        Dim iRow1 As Integer
        Dim iRow2 As Integer

        If LoadFlag <> 2 Then GoTo ExitSub
        If gTimeOutFlag = True Then GoTo ExitSub

        For Each cell In grdOutput.SelectedCells
            iRow1 = cell.RowIndex
            iRow2 = grdOutput.FirstDisplayedScrollingRowIndex
        Next cell

        If IsValidBoard = False Then Exit Sub

        If MsgBox(My.Resources.STR034, vbOKCancel + vbQuestion) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        Audio.Clear(iRow1)
        DisplayMe()

        grdOutput.Rows(iRow1).Selected = True
        If iRow2 <> -1 Then
            grdOutput.FirstDisplayedScrollingRowIndex = iRow2
        Else
            grdOutput.FirstDisplayedScrollingRowIndex = iRow1
        End If
        ' Lets the redrawn grid paint before SaveMe blocks while waiting for the device to reply.
        Application.DoEvents()

        If SaveMe(iRow1 + 1) = True Then
            MsgBox(My.Resources.STR016, vbInformation)
        End If
        GoTo ExitSub

ExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the selected channel. The grid is only rebuilt if gSetFlag is set
    ''' for the edit task when the dialog returns.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim cell As DataGridViewCell
        Dim iRow1 As Integer
        Dim iRow2 As Integer
        Dim wForm As AudioBoardSettingsEditForm

        If LoadFlag <> 2 Then GoTo ExitSub
        If gTimeOutFlag = True Then GoTo ExitSub

        ' Cleared first so that a flag left over from an earlier edit cannot trigger a redraw.
        gSetFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = False

        ' A 1-based channel number; it defaults to channel 1 when no cell is selected.
        iRow2 = 1

        For Each cell In grdOutput.SelectedCells
            Console.WriteLine("{0}, {1}", cell.ColumnIndex, cell.RowIndex)
            iRow2 = cell.RowIndex + 1
            iRow1 = grdOutput.FirstDisplayedScrollingRowIndex
        Next cell

        If IsValidBoard = False Then Exit Sub

        wForm = AudioBoardSettingsEditForm
        wForm.ShowDialogResult(iRow2)
        wForm.Dispose()

        If gSetFlag(TASK_AUDIO_BOARD_SETTING_EDIT) Then
            Call DisplayMe()

            grdOutput.Rows(iRow2 - 1).Selected = True
            If iRow1 <> -1 Then
                grdOutput.FirstDisplayedScrollingRowIndex = iRow1
            Else
                grdOutput.FirstDisplayedScrollingRowIndex = iRow2 - 1
            End If

        End If

        GoTo ExitSub

ExitSub:
        Exit Sub
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then GoTo ExitSub

        Me.Close()
        Exit Sub

ExitSub:
        Exit Sub
    End Sub


    ''' <summary>
    ''' A double-click and the context-menu items below route through the buttons with PerformClick,
    ''' so the same handlers and guards apply.
    ''' </summary>
    Private Sub grdOutput_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdOutput.CellDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    Private Sub キー項目コピーToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        btnEscape.PerformClick()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Puts focus back on the grid after scrolling.
    ''' </summary>
    Private Sub grdOutput_Scroll(sender As Object, e As ScrollEventArgs) Handles grdOutput.Scroll
        grdOutput.Select()
    End Sub

    Private ReadOnly Property Audio As AudioSlotBoardSettings
        Get
            Return AudioSlotBoardStatus
        End Get
    End Property

    ''' <summary>
    ''' True when slot 0 reports a board type above 0.
    ''' </summary>
    Private ReadOnly Property IsValidBoard As Boolean
        Get
            Return gStatus.AudioWearing(0) > 0
        End Get
    End Property
    ''' <summary>
    ''' Builds a per-channel lip-sync list from the flat array, where each board slot owns a block
    ''' of 12 entries. Only the first N entries of each block are kept, where N is that board's
    ''' output count. For example, counts 4 and 2 take entries 0–3 and 12–13, so the list has 6
    ''' entries.
    ''' </summary>
    Private Function GetOutputLipSyncList() As Object
        Dim boarderLipSyncList As Integer() = Audio.OutputLipSync
        Dim mergedList = New List(Of Integer)

        For i = 0 To gAudioBoardMax - 1
            Dim currentOutputCountMax As Integer = EmbeddedAudio.GetOutputCount(gStatus.AudioWearing(i))
            Dim deviceLipSyncList As IEnumerable(Of Integer) = boarderLipSyncList.Skip(i * 12).Take(currentOutputCountMax)
            mergedList.AddRange(deviceLipSyncList)
        Next i

        Return mergedList
    End Function

    ''' <summary>
    ''' Returns the board slot for a 0-based channel by walking running totals of output counts.
    ''' With counts 4 and 2, the totals are 3 and 5, so channels 0–3 map to slot 0, channels 4–5 map
    ''' to slot 1, and channel 6 gives -1.
    ''' </summary>
    Private Function GetAudioWearingIndex(ByVal channelIndex As Integer)
        Dim outputCountList As IEnumerable(Of Integer) = Enumerable.Range(0, gAudioBoardMax).Select(Function(i) EmbeddedAudio.GetOutputCount(gStatus.AudioWearing(i)))
        Dim tmpTotal As Integer = -1

        For i = 0 To gAudioBoardMax - 1
            tmpTotal = tmpTotal + outputCountList(i)
            If channelIndex <= tmpTotal Then Return i
        Next i

        Return -1
    End Function

End Class

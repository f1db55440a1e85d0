''' <summary>
''' Lists the output scaler settings of every output from gOutputTiming and lets the user copy them
''' to another output of the same board type, reset them, or edit them in frmVideoOutputTimingEdit.
''' Cell text comes from the edit form's shared item lists, so both forms show the same labels for
''' the same stored values. Paste and Reset change gOutputTiming, send all five timing commands with
''' SaveMe and then call RedrawRow. RedrawRow rebuilds the grid, restores the selection and scroll
''' position, and recomputes the buttons through btnFlag. Outputs without a scaler board cannot be
''' copied, reset or edited.
''' </summary>
Public Class frmVideoOutputTiming
    ''' <summary>
    ''' 0-based grid row of the pending copy source, or -1 when there is none.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' 0 during Load and 2 afterwards; handlers do nothing until it reaches 2.
    ''' </summary>
    Private LoadFlag As Integer

    Private Sub frmVideoOutputTiming_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_OUTPUTTIMING) = False
    End Sub

    ''' <summary>
    ''' Sends every output-timing item of output pNo (1-based) from gOutputTiming. Returns True only
    ''' after every command was echoed; the first one without an echo closes the link.
    ''' </summary>
    Private Function SaveMe(pNo As Integer) As Boolean
        ' Sends the items in TimingItems order: resolution, picture, fade, HDCP, then video wall.
        Return mSendCommands(frmVideoOutputTimingEdit.TimingItems.Select(Function(w) frmVideoOutputTimingEdit.TimingCommand(w, pNo)))
    End Function

    Private Function Pick(pValue As Integer, pItems() As String) As String
        ' Out-of-range values, including -1 from a stored resolution of 0, show as "---".
        If pValue >= 0 AndAlso pValue < pItems.Length Then Return pItems(pValue)
        Return "---"
    End Function

    ''' <summary>
    ''' One row per output; outputs without a scaler board (SetScalerFlag False) show dashes.
    ''' </summary>
    Private Sub DisplayMe()
        Dim tWidth As Integer
        grdOutput.Rows.Clear()
        For I As Integer = 0 To gOutputChannelMax - 1
            With gOutputTiming(I)
                If .SetScalerFlag Then
                    grdOutput.Rows.Add(mDisplayOutputLabel(I + 1), mSetOutputBoard(gStatus.OutWearing(I \ 4)),
                        IIf(.ResolutionMode = 1, My.Resources.STR_AUTO & " ", "") & Pick(.Resolution - 1, frmVideoOutputTimingEdit.ResolutionItems()),
                        Pick(.Aspect, frmVideoOutputTimingEdit.AspectItems()),
                        Pick(.TestPattern, frmVideoOutputTimingEdit.PatternItems()),
                        "H:" & .H_Zoom / 10 & "% V:" & .V_Zoom / 10 & "%",
                        "H:" & .H_Pos / 10 & " V:" & .V_Pos / 10,
                        "R:" & .BackColorR & " G:" & .BackColorG & " B:" & .BackColorB,
                        Pick(.FadeOutIn, frmVideoOutputTimingEdit.OnOffItems()),
                        Pick(.HDCPmode, frmVideoOutputTimingEdit.HDCPItems()),
                        .VideoWallHType & "x" & .VideoWallVType & " (" & .VideoWallHPosition & "," & .VideoWallVPosition & ")")
                Else
                    grdOutput.Rows.Add(mDisplayOutputLabel(I + 1), mSetOutputBoard(gStatus.OutWearing(I \ 4)),
                        "---", "---", "---", "---", "---", "---", "---", "---", "---")
                End If
            End With
        Next
        ' Every column is counted, so the grid width assumes all of them are visible.
        For Each c As DataGridViewColumn In grdOutput.Columns
            tWidth += c.Width
        Next
        grdOutput.Width = tWidth + SystemInformation.VerticalScrollBarWidth + grdOutput.Margin.Right
        ' Aligns the Edit button's right edge with the grid's right edge; OK sits at the same left
        ' position.
        btnEdit.Left = grdOutput.Right - btnEdit.Width
        OK_Button.Left = btnEdit.Left
        Me.ClientSize = New Size(grdOutput.Right + grdOutput.Left, Me.ClientSize.Height)
        ' Rows.Clear drops the cell colours, so the copy source is marked again.
        If LoadFlag = 2 AndAlso stCopyRow <> -1 Then
            For col As Integer = 0 To grdOutput.ColumnCount - 1
                grdOutput.Rows(stCopyRow).Cells(col).Style.ForeColor = Drawing.Color.DodgerBlue
            Next
        End If
    End Sub

    Private Sub frmOutputList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFlag = 0
        DisplayMe()
        gTaskFlag(TASK_OUTPUTTIMING) = True
        ' Set before btnFlag so Cancel and Paste start disabled.
        stCopyRow = -1
        ' Row 0 decides the first button state, since selection events are ignored until LoadFlag
        ' is 2.
        btnFlag(0)
        LoadFlag = 2
    End Sub

    Private Function SelectedRow() As Integer
        For Each selectedCell As DataGridViewCell In grdOutput.SelectedCells
            ' Returns the last selected cell's row, or 0 when nothing is selected.
            SelectedRow = selectedCell.RowIndex
        Next
    End Function

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Nothing is edited while the front power key reads 0.
        If gStatus.FrontPowerKey = 0 Then Exit Sub
        ' gSetFlag(TASK_OUTPUTTIMING_EDIT) is set by the edit dialog (or its picture panel) after an acknowledged send.
        gSetFlag(TASK_OUTPUTTIMING_EDIT) = False
        ' The dialog reads its 1-based output number from gChannelNo.
        gChannelNo = SelectedRow() + 1
        If gOutputTiming(gChannelNo - 1).SetScalerFlag = False Then Exit Sub
        With frmVideoOutputTimingEdit
            .ShowDialog()
            .Dispose()
        End With
        ' Without an acknowledged send the grid keeps its current rows.
        If gSetFlag(TASK_OUTPUTTIMING_EDIT) Then RedrawRow(gChannelNo - 1)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then Me.Close()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim row As Integer = SelectedRow()
        If gOutputTiming(row).SetScalerFlag = False Then Exit Sub
        ' Clearing the old source first leaves only one coloured row.
        If stCopyRow <> -1 Then btnEscape_Click(sender, e)
        For col As Integer = 0 To grdOutput.ColumnCount - 1
            grdOutput.Rows(row).Cells(col).Style.ForeColor = Drawing.Color.DodgerBlue
        Next
        stCopyRow = row
        ' Updating from the new source row enables Cancel, and Paste where the board type matches.
        btnFlag(row)
    End Sub

    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        If LoadFlag <> 2 OrElse stCopyRow = -1 Then Exit Sub
        For col As Integer = 0 To grdOutput.ColumnCount - 1
            grdOutput.Rows(stCopyRow).Cells(col).Style.ForeColor = Drawing.Color.Empty
        Next
        stCopyRow = -1
        ' btnFlag, not only the Cancel and Paste state, is refreshed so all buttons match the
        ' selected row.
        btnFlag(SelectedRow())
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        If LoadFlag <> 2 OrElse stCopyRow = -1 Then Exit Sub
        Dim row As Integer = SelectedRow()
        ' The target must have a scaler and share the source's board type; otherwise the paste
        ' does nothing.
        If gOutputTiming(row).SetScalerFlag = False OrElse Not IsSameOutputBoard(row + 1, stCopyRow + 1) Then Exit Sub
        If MsgBox(My.Resources.STR115, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        ' Copy overwrites the target in gOutputTiming before sending, so the copy is kept even
        ' when the unit does not echo.
        gOutputTiming(row).Copy(gOutputTiming(stCopyRow), gOutputTiming(row))
        If SaveMe(row + 1) Then
            MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If
        RedrawRow(row)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim row As Integer = SelectedRow()
        If gOutputTiming(row).SetScalerFlag = False Then Exit Sub
        If MsgBox(My.Resources.STR034, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        ' The cleared values stay stored whether or not the send succeeds.
        gOutputTiming(row).Clear()
        If SaveMe(row + 1) Then
            MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If
        RedrawRow(row)
    End Sub

    Private Sub RedrawRow(row As Integer)
        Dim WkScrollRow As Integer = grdOutput.FirstDisplayedScrollingRowIndex
        DisplayMe()
        grdOutput.Rows(row).Selected = True
        ' Keeps the previous scroll position, or scrolls to the changed row when none was
        ' displayed.
        grdOutput.FirstDisplayedScrollingRowIndex = IIf(WkScrollRow <> -1, WkScrollRow, row)
        btnFlag(row)
    End Sub

    Private Sub grdOutput_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdOutput.CellDoubleClick
        ' The double click goes through btnEdit, so its power and scaler checks still apply.
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Copy, Reset and Edit need a scaler output and no demo or time-out; Cancel and Paste need a
    ''' pending copy source, and Paste the same board type as the selected output.
    ''' </summary>
    Private Sub btnFlag(ByVal SelectionRowIndex As Integer)
        Dim wOn As Boolean = stDemoFlag = False AndAlso gTimeOutFlag = False AndAlso gOutputTiming(SelectionRowIndex).SetScalerFlag
        btnCopy.Enabled = wOn
        btnDelete.Enabled = wOn
        btnEdit.Enabled = wOn
        btnEscape.Enabled = stCopyRow <> -1
        btnPaste.Enabled = wOn AndAlso stCopyRow <> -1 AndAlso IsSameOutputBoard(SelectionRowIndex + 1, stCopyRow + 1)
    End Sub

    Private Sub grdOutput_SelectionChanged(sender As Object, e As EventArgs) Handles grdOutput.SelectionChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Only the row of the current cell matters here; with several cells selected, the actions
        ' use SelectedRow.
        btnFlag(grdOutput.CurrentCell.RowIndex)
    End Sub

End Class

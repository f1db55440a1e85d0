''' <summary>
''' Shows one grid row per video output, built from gOutput, and lets the user copy one output's
''' settings onto another output of the same board type, reset an output, or open
''' frmVideoOutputSettingEdit for it. DisplayMe rebuilds the whole grid after every change. btnFlag
''' and EscapeFlag then set which buttons are enabled from the selected row, the board fitted at
''' that row (gStatus.OutWearing, four outputs per board) and the pending copy source in stCopyRow.
''' Paste and Reset change gOutput first and then send the port with SaveMe. The grid is redrawn
''' whether or not the unit echoed the commands.
''' </summary>
Public Class frmVideoOutputSetting
    ''' <summary>
    ''' 0-based grid row of the pending copy source, or -1 when there is none; it is coloured
    ''' DodgerBlue while pending.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Stays 0 while Load builds the grid and becomes 2 afterwards; every handler that tests it
    ''' ignores events until then.
    ''' </summary>
    Private LoadFlag As Integer

    Private Sub frmVideoOutput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_OUTPUT) = False
    End Sub

    Private Function IsUHD() As Boolean
        ' InStr returns 0 when the text is absent, so either model name anywhere in
        ' stGIVMachineName counts as UHD.
        Return InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0
    End Function

    ''' <summary>
    ''' Sends the stored settings of one 1-based output, with the commands of
    ''' frmVideoOutputSettingEdit. Values below 0 (-2 = not applicable) are not sent. The first
    ''' command without an echo closes the link and returns False.
    ''' </summary>
    Private Function SaveMe(pNo As Integer) As Boolean
        Dim cmds As New List(Of String)
        ' Builds "command,output,value"; for example, output 3 with OutputMode 2 adds "@SDM,3,2",
        ' and a negative value adds nothing.
        Dim Add = Sub(pCmd As String, pValue As Integer)
                      If pValue >= 0 Then cmds.Add(pCmd & "," & pNo & "," & pValue)
                  End Sub
        With gOutput.OutputPort(pNo - 1)
            If Not (IsUHD() Or IsDALSAVEL2Series()) Then Add("@SEQ", .Equalizer)
            Add("@SDM", .OutputMode)
            Add("@SHM", .OutputHDMIMode)
            Add("@SMK", .OutputHotPulgMask)
            If Not IsDALSAVEL2Series() Then Add("@SDO", .AudioDigitalOutput)
            If Not IsUHD() Then Add("@SDC", .DeepColor)
            If IsDALSAVEL2Series() Then
                Add("@SAM", .Mute)
                If IsScanConverterBoardChannel(pNo) Then Add("@SLO", .LipSync)
                If IsAudioBoardFarmVersion() Then Add("@SAS", .EmbeddedAudio)
                If IsNoSignalCommandFirmVersion() Then
                    Add("@SUY", .SyncOutput)
                    If Not IsMultiBoardChannel(pNo) And IsScanConverterBoardChannelInDALSAVEL2Series(pNo) Then Add("@SBO", .VideoOutput)
                End If
                If Is12GSDIFirmVersion() And Is12GSDIBoardChannel(pNo) Then
                    Add("@SDF", .SDIFormatConvert)
                    ' The SDI output mode is set per board, kept at the board's port index.
                    cmds.Add("@SOG," & ((pNo - 1) \ 4 + 1) & "," & gOutput.OutputPort((pNo - 1) \ 4).SDIOutputMode)
                    cmds.Add("@SGO," & pNo & "," & .SDIAudioGroup.PrimaryAudio & "," & .SDIAudioGroup.SecoundaryAudio)
                End If
            End If
        End With
        ' The commands are sent in the order they were added.
        Return mSendCommands(cmds)
    End Function

    Private Function Pick(pValue As Integer, ParamArray pItems() As String) As String
        ' Any index outside the list, negative ones included, shows as "---".
        If pValue >= 0 AndAlso pValue < pItems.Length Then Return pItems(pValue)
        Return "---"
    End Function

    Private Function Num(pValue As Integer) As String
        Return IIf(pValue < 0, "---", CStr(pValue))
    End Function

    Private Function SetHDMIMode(i As Integer, pValue As Integer) As String
        ' UHD models and DALSAVEL2 4K60 boards know the SCDC variants, as the edit dialog lists them.
        If IsUHD() Or (IsDALSAVEL2Series() And gStatus.OutWearing(i \ 4) >= 100) Then
            ' Value 3 shows here as the error-with-SCDC text, but in the short list below it falls
            ' outside the range and shows "---".
            Return Pick(pValue, My.Resources.STR_OFF_HDMI, My.Resources.STR_ERROR_NO_SCDC, My.Resources.STR_ALWAYS_NO_SCDC, My.Resources.STR_ERROR_SCDC, My.Resources.STR_ALWAYS_SCDC)
        End If
        Return Pick(pValue, My.Resources.STR_OFF_HDMI, My.Resources.STR_ERROR, My.Resources.STR_ALWAYS)
    End Function

    ''' <summary>
    ''' Rebuilds all rows from gOutput and shows only the columns the model has.
    ''' </summary>
    Private Sub DisplayMe()
        Dim WidthSize As Integer
        With grdOutput
            .Rows.Clear()
            ' Hidden columns still get a value in every row, so the Rows.Add arguments must keep
            ' the column order.
            clmEqualizer.Visible = Not (IsUHD() Or IsDALSAVEL2Series())
            clmDigitalAudio.Visible = Not IsDALSAVEL2Series()
            clmDeepColor.Visible = Not IsUHD()
            For Each c As DataGridViewColumn In New DataGridViewColumn() {clmMute, clmLipSync, clmEmbeddedAudio, clmSyncOutput, clmVideoOutput}
                c.Visible = IsDALSAVEL2Series()
            Next
            For i As Integer = 0 To gOutputChannelMax - 1
                With gOutput.OutputPort(i)
                    grdOutput.Rows.Add(mDisplayOutputLabel(i + 1), mSetOutputBoard(gStatus.OutWearing(i \ 4)),
                        Num(.Equalizer),
                        Pick(.OutputMode, My.Resources.STR_AUTO, My.Resources.STR_DVI, My.Resources.STR_HDMI444, My.Resources.STR_HDMI422, My.Resources.STR_HDMIRGB, My.Resources.STR_HDMI420),
                        SetHDMIMode(i, .OutputHDMIMode),
                        IIf(.OutputHotPulgMask = 1, My.Resources.STR_OFF, Num(.OutputHotPulgMask)),
                        Num(.AudioDigitalOutput),
                        Pick(.DeepColor, "24bit", "30bit", "36bit"),
                        Pick(.Mute, My.Resources.STR_OFF, My.Resources.STR_ON),
                        Num(.LipSync), Num(.EmbeddedAudio), Num(.SyncOutput), Num(.VideoOutput))
                End With
            Next
            ' The grid is sized to its visible columns, so hiding a column also narrows the form
            ' and moves the buttons with the grid's right edge.
            For Each c As DataGridViewColumn In .Columns
                If c.Visible Then WidthSize += c.Width
            Next
            .Width = WidthSize + SystemInformation.VerticalScrollBarWidth + .Margin.Right
            btnEdit.Left = .Width + .Left - btnEdit.Width
            OK_Button.Left = btnEdit.Left
            Me.ClientSize = New Size(.Right + .Left, Me.ClientSize.Height)
            ' Rows.Clear drops the cell colours, so the copy source is marked again.
            If LoadFlag = 2 AndAlso stCopyRow <> -1 Then
                For col As Integer = 0 To .ColumnCount - 1
                    .Rows(stCopyRow).Cells(col).Style.ForeColor = Color.DodgerBlue
                Next
            End If

            ' In demo mode or after a time-out, every edit button is disabled.
            For Each b As Button In New Button() {btnCopy, btnPaste, btnEscape, btnDelete, btnEdit}
                b.Enabled = Not (stDemoFlag Or gTimeOutFlag)
            Next
        End With
    End Sub

    Private Sub frmVideoOutputSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With LoadFlag at 0, DisplayMe skips the copy-source colouring, so stCopyRow does not
        ' need to be set yet.
        LoadFlag = 0
        DisplayMe()
        gTaskFlag(TASK_OUTPUT) = True
        stCopyRow = -1
        ' There is no copy source yet, so this disables Cancel and Paste before the grid accepts
        ' selection events.
        EscapeFlag()
        LoadFlag = 2
    End Sub

    Private Function SelectedRow() As Integer
        ' The row of the last selected cell is returned; with no cells selected the function
        ' returns 0, the Integer default.
        For Each lgincell As DataGridViewCell In grdOutput.SelectedCells
            SelectedRow = lgincell.RowIndex
        Next
    End Function

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Editing is refused while the front power key reads 0.
        If gStatus.FrontPowerKey = 0 Then Exit Sub
        gSetFlag(TASK_OUTPUT_EDIT) = False
        ' The 1-based output number is left in gChannelNo when the dialog opens.
        gChannelNo = SelectedRow() + 1
        ' Kept because DisplayMe clears the rows and loses the scroll position; it is -1 when no
        ' row is displayed.
        Dim firstRow As Integer = grdOutput.FirstDisplayedScrollingRowIndex

        ' Outputs 1 to 4 belong to board index 0, outputs 5 to 8 to index 1, and so on; an
        ' unfitted board (0) cannot be edited.
        If gStatus.OutWearing((gChannelNo - 1) \ 4) > 0 Then
            With frmVideoOutputSettingEdit
                .ShowDialog()
                ' Disposing the dialog raises its Disposed handler, so the form is created again
                ' on the next edit.
                .Dispose()
            End With

            ' The grid is rebuilt only when the edit dialog saved (gSetFlag(TASK_OUTPUT_EDIT)).
            If gSetFlag(TASK_OUTPUT_EDIT) = True Then
                DisplayMe()
                grdOutput.Rows(gChannelNo - 1).Selected = True
                btnFlag(gChannelNo - 1)
                grdOutput.FirstDisplayedScrollingRowIndex = IIf(firstRow <> -1, firstRow, gChannelNo - 1)
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then Me.Close()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim row As Integer = SelectedRow()
        If gStatus.OutWearing(row \ 4) > 0 Then
            ' Only one copy source exists at a time; Cancel first clears the colour of the earlier
            ' one.
            If stCopyRow <> -1 Then btnEscape_Click(sender, e)
            For col As Integer = 0 To grdOutput.ColumnCount - 1
                grdOutput.Rows(row).Cells(col).Style.ForeColor = Color.DodgerBlue
            Next
            stCopyRow = row
            EscapeFlag()
        End If
    End Sub

    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        If LoadFlag <> 2 OrElse stCopyRow = -1 Then Exit Sub
        For col As Integer = 0 To grdOutput.ColumnCount - 1
            grdOutput.Rows(stCopyRow).Cells(col).Style.ForeColor = Color.Empty
        Next
        stCopyRow = -1
        EscapeFlag()
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        If LoadFlag <> 2 OrElse stCopyRow = -1 Then Exit Sub
        Dim row As Integer = SelectedRow()
        ' Both outputs must sit on the same board type; IsSameOutputBoard takes 1-based output
        ' numbers.
        If gStatus.OutWearing(row \ 4) > 0 AndAlso IsSameOutputBoard(row + 1, stCopyRow + 1) Then
            If MsgBox(My.Resources.STR115, vbQuestion + vbOKCancel) = vbCancel Then Exit Sub
            ' gOutput is changed before the send, so the copied values stay in memory and are
            ' shown even when SaveMe fails.
            gOutput.OutputPort(row).Copy(gOutput.OutputPort(stCopyRow), gOutput.OutputPort(row))
            If SaveMe(row + 1) Then
                MsgBox(My.Resources.STR116, vbInformation + vbOKOnly)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
            RedrawRow(row)
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim row As Integer = SelectedRow()
        If gStatus.OutWearing(row \ 4) > 0 Then
            If MsgBox(My.Resources.STR034, vbQuestion + vbOKCancel) = MsgBoxResult.Cancel Then Exit Sub
            ' The reset values are stored before sending and stay in gOutput whatever the send
            ' returns.
            gOutput.OutputPort(row).Clear()
            If SaveMe(row + 1) Then
                MsgBox(My.Resources.STR016, vbInformation + vbOKOnly)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
            RedrawRow(row)
        End If
    End Sub

    Private Sub RedrawRow(row As Integer)
        Dim firstRow As Integer = grdOutput.FirstDisplayedScrollingRowIndex
        DisplayMe()
        grdOutput.Rows(row).Selected = True
        ' Restores the earlier scroll position, or scrolls to the changed row when none was
        ' displayed.
        grdOutput.FirstDisplayedScrollingRowIndex = IIf(firstRow <> -1, firstRow, row)
        btnFlag(row)
    End Sub

    Private Sub grdOutput_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdOutput.CellDoubleClick
        ' A double click goes through btnEdit, so the same power and board checks apply.
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Enables the edit buttons only for rows on a fitted board when there is no time-out; Paste
    ''' also needs a copy source on the same board type.
    ''' </summary>
    Private Sub btnFlag(selectionRowIndex As Integer)
        Dim wOn As Boolean = gTimeOutFlag = False AndAlso stDemoFlag = False AndAlso gStatus.OutWearing(selectionRowIndex \ 4) > 0
        btnCopy.Enabled = wOn
        btnDelete.Enabled = wOn
        btnEdit.Enabled = wOn
        ' EscapeFlag must run before the next line: it enables Paste whenever a source exists, and
        ' the next line narrows that to a fitted board of the same type.
        EscapeFlag()
        btnPaste.Enabled = wOn AndAlso stCopyRow <> -1 AndAlso IsSameOutputBoard(selectionRowIndex + 1, stCopyRow + 1)
    End Sub

    Private Sub EscapeFlag()
        btnEscape.Enabled = stCopyRow <> -1
        btnPaste.Enabled = stCopyRow <> -1
    End Sub

    Private Sub grdOutput_SelectionChanged(sender As Object, e As EventArgs) Handles grdOutput.SelectionChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The current cell's row drives the button state, while the actions use SelectedRow.
        btnFlag(grdOutput.CurrentCell.RowIndex)
    End Sub

End Class

''' <summary>
''' Shows one grid row per output channel with that channel's bitmap settings from gBitmapConfig and
''' lets the user edit, delete, copy and paste them. DisplayMe rebuilds every row from the shared
''' gBitmapConfig and gStatus arrays, and the Set* formatters turn each numeric value into cell
''' text, giving "---" when the channel's board entry gStatus.OutWearing(i \ 4) is below 4. Editing
''' runs the frmBmp dialog, while delete and paste change gBitmapConfig(row, 0) and then SaveMe
''' sends that row to the device as a chain of "@" commands, each checked against its echo.
''' stCopyRow holds the copied row, or -1 when nothing is copied, and blue text marks that row.
''' LoadFlag becomes 2 only after Load's first DisplayMe, and the action handlers ignore clicks
''' until then, while gTaskFlag(TASK_BITMAP) stays True from Load until Disposed.
''' </summary>
Public Class frmBmpList
    Dim stCopyRow As Integer
    Dim stColor As System.Drawing.Color
    Dim stClentRow As Integer
    Dim LoadFlag As Integer
    Private Const grdOutputParameterCount As Integer = 12

    Private Sub frmVideoOutput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_BITMAP) = False
    End Sub
    Private Sub DisplayMe()
        Try
            Dim buf As Integer
            With grdOutput
                .Rows.Clear()
                For i = 0 To gOutputChannelMax - 1
                    Dim index As Object = IIf(gBitmapConfig(i, 0).Status = 0 Or
                                                   gBitmapConfig(i, 0).Status = 1,
                                               0, gBitmapConfig(i, 0).Status - 1)
                    Dim condition As Boolean =
                            gStatus.OutWearing(i \ 4) = 4 Or
                            gStatus.OutWearing(i \ 4) = 5 Or
                            gStatus.OutWearing(i \ 4) = 104 Or
                            gStatus.OutWearing(i \ 4) = 105 Or
                            gStatus.OutWearing(i \ 4) = 106
                    Dim ii As Object = 0 <= index
                    If condition And ii Then
                        .Rows.Add(mDisplayOutputLabel(i + 1), mSetOutputBoard(gStatus.OutWearing(i \ 4I)),
                                                     SetBitmapOutput(gBitmapConfig(i, 0).Status, i),
                                                     SetBackColor(gBitmapConfig(i, index).Red, gBitmapConfig(i, index).Green, gBitmapConfig(i, index).Blue, i),
                                                     SetAspect(gBitmapConfig(i, index).Aspect, i),
                                                     SetPosition(gBitmapConfig(i, index).Position, i),
                                                     SetPowerOutput(gBitmapConfig(i, 0).PowerOnBitmap, i))
                    Else
                        .Rows.Add(mDisplayOutputLabel(i + 1), mSetOutputBoard(gStatus.OutWearing(i \ 4I)), "---", "---", "---", "---", "---")
                    End If
                Next
                .Refresh()
                .Columns("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(0).Frozen = True
            End With
            If LoadFlag = 2 AndAlso stCopyRow <> -1 Then
                For buf = 0 To grdOutput.ColumnCount - 1
                    grdOutput.Rows(stCopyRow).Cells(buf).Style.ForeColor = Color.DodgerBlue
                Next
            End If
            ChangeEnableToButtons(grdOutput.CurrentCell.RowIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Function SetBitmapOutput(pValue As Integer, i As Integer) As String
        SetBitmapOutput = "---"
        If gStatus.OutWearing(i \ 4I) >= 4 Then
            Select Case pValue
                Case 0 : SetBitmapOutput = My.Resources.STR_OFF
                Case 1 : SetBitmapOutput = IIf(IsBitmap4FarmVersion, My.Resources.Bitmap1, My.Resources.STR_OFF)
                Case 2 : SetBitmapOutput = My.Resources.Bitmap2
                Case 3 : SetBitmapOutput = My.Resources.Bitmap3
                Case 4 : SetBitmapOutput = My.Resources.Bitmap4
            End Select
        End If
    End Function
    Private Function SetAspect(pValue As Integer, i As Integer) As String
        SetAspect = "---"
        If gStatus.OutWearing(i \ 4I) >= 4 Then
            Select Case pValue
                Case 0 : SetAspect = My.Resources.STR_AUTO
                Case 1 : SetAspect = My.Resources.STR_FULL
                Case 2 : SetAspect = My.Resources.STR174
                Case Else : SetAspect = "---"
            End Select
        End If
    End Function

    Private Function SetPosition(pValue As Integer, i As Integer) As String
        SetPosition = "---"
        If gStatus.OutWearing(i \ 4I) >= 4 AndAlso
            gStatus.OutWearing(i \ 4I) >= 4 Then
            Select Case pValue
                Case 0 : SetPosition = "CENTER"
                Case 1 : SetPosition = "TOP-LEFT"
                Case 2 : SetPosition = "BOTTOM-LEFT"
                Case 3 : SetPosition = "TOP-RIGHT"
                Case 4 : SetPosition = "BOTTOM-RIGHT"
                Case Else : SetPosition = "---"
            End Select
        End If
    End Function


    Private Function SetBackColor(pValueR As Integer, pValueG As Integer, pValueB As Integer, i As Integer) As String
        SetBackColor = "---"
        If gStatus.OutWearing(i \ 4I) >= 4 Then
            Try
                If 0 <= pValueR And pValueR <= 255 And 0 <= pValueG And pValueG <= 255 And 0 <= pValueB And pValueB <= 255 Then SetBackColor = "R:" & pValueR & Space(1) & "G:" & pValueG & Space(1) & "B:" & pValueB
            Catch ex As Exception
                Console.Write(" SetBackColor !!! pValue=" & pValueR & " Error=" & ex.Message)
            End Try
        End If
    End Function
    Private Function SetPowerOutput(pValue As Integer, i As Integer) As String
        SetPowerOutput = "---"
        If gStatus.OutWearing(i \ 4I) >= 4 Then
            Try
                Select Case pValue
                    Case 0 : SetPowerOutput = My.Resources.STR_OFF
                    Case 1 : SetPowerOutput = IIf(IsBitmap4FarmVersion, My.Resources.Bitmap1, My.Resources.STR_OFF)
                    Case 2 : SetPowerOutput = My.Resources.Bitmap2
                    Case 3 : SetPowerOutput = My.Resources.Bitmap3
                    Case 4 : SetPowerOutput = My.Resources.Bitmap4
                End Select
            Catch ex As Exception
                Console.Write("SetHDCP !!! pValue=" & pValue & " Error=" & ex.Message)
            End Try
        End If
    End Function
    Private Sub frmBmpList_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadFlag = 0
        DisplayMe()
        stCopyRow = -1
        LoadFlag = 2
        gTaskFlag(TASK_BITMAP) = True
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim st As Integer
        If LoadFlag <> 2 OrElse gTimeOutFlag Then
            Exit Sub
        End If
        gSetFlag(TASK_BMPDISP) = False
        For Each c As DataGridViewCell In grdOutput.SelectedCells
            Console.WriteLine("{0}, {1}", c.ColumnIndex, c.RowIndex)
            gChannelNo = c.RowIndex + 1
            st = grdOutput.FirstDisplayedScrollingRowIndex
        Next
        If gStatus.OutWearing((gChannelNo - 1) \ 4I) >= 4 Then
            With frmBmp
                .ShowDialog()
                .Dispose()
            End With
        Else
            Exit Sub
        End If
        If gSetFlag(TASK_BMPDISP) Then
            DisplayMe()
            grdOutput.Rows(gChannelNo - 1).Selected = True
            ChangeEnableToButtons(gChannelNo - 1)

            If st <> -1 Then
                grdOutput.FirstDisplayedScrollingRowIndex = st
            Else
                grdOutput.FirstDisplayedScrollingRowIndex = gChannelNo - 1
            End If
        End If
    End Sub

    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        Dim buf As Integer
        If LoadFlag <> 2 OrElse stCopyRow = -1 Then
            Exit Sub
        End If
        For buf = 0 To grdOutput.ColumnCount - 1
            grdOutput.Rows(stCopyRow).Cells(buf).Style.ForeColor = stColor
        Next
        stCopyRow = -1
        ChangeEnableToButtonsByCopyRow()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If LoadFlag <> 2 OrElse gTimeOutFlag Then
            Exit Sub
        End If
        Dim stNo, st As Integer
        For Each c As DataGridViewCell In grdOutput.SelectedCells
            stNo = c.RowIndex
            st = grdOutput.FirstDisplayedScrollingRowIndex
        Next

        If gStatus.OutWearing(stNo \ 4I) >= 4 Then
            If MsgBox(My.Resources.STR034, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = vbCancel Then
                Exit Sub
            End If
            gBitmapConfig(stNo, 0).Clear()
            DisplayMe()
            grdOutput.Rows(stNo).Selected = True
            If st <> -1 Then
                grdOutput.FirstDisplayedScrollingRowIndex = st
            Else
                grdOutput.FirstDisplayedScrollingRowIndex = stNo
            End If
            Application.DoEvents()
            If SaveMe(stNo + 1) Then
                MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                DisplayMe()
            End If
            ChangeEnableToButtons(stNo)
        Else
            Exit Sub
        End If

    End Sub

    Private Sub grdOutput_SelectionChanged(sender As Object, e As EventArgs) Handles grdOutput.SelectionChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ChangeEnableToButtons(grdOutput.CurrentCell.RowIndex)
    End Sub

    Private Sub ChangeEnableToButtons(selectionRowIndex As Integer)

        If gTimeOutFlag = False AndAlso
            IsScanConverterBoardChannel(selectionRowIndex + 1) AndAlso
            gBitmapConfig(selectionRowIndex, 0).Status <> -2 Then
            btnCopy.Enabled = True
            btnDelete.Enabled = True
            btnEdit.Enabled = True
            ContextMenuStrip1.Enabled = True

            ChangeEnableToButtonsByCopyRow()
            ChangeEnableToPasteButton(selectionRowIndex)
        Else
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    Private Sub ChangeEnableToButtonsByCopyRow()
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            btnPaste.Enabled = False
        Else
            btnEscape.Enabled = True
        End If
    End Sub

    Private Sub ChangeEnableToPasteButton(selectionRowIndex As Integer)
        If stCopyRow = -1 OrElse selectionRowIndex = -1 Then
            Exit Sub
        End If
        If IsSameOutputBoard(selectionRowIndex + 1, stCopyRow + 1) Then
            btnPaste.Enabled = True
        Else
            btnPaste.Enabled = False
        End If
    End Sub
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim buf, st As Integer
        If LoadFlag <> 2 OrElse gTimeOutFlag Then
            Exit Sub
        End If
        For Each c As DataGridViewCell In grdOutput.SelectedCells
            st = c.RowIndex
        Next
        If gStatus.OutWearing(st \ 4I) < 4 Then
            Exit Sub
        End If
        If stCopyRow <> -1 Then
            btnEscape_Click(sender, e)
        End If
        For buf = 0 To grdOutput.ColumnCount - 1
            grdOutput.Rows(st).Cells(buf).Style.ForeColor = Color.DodgerBlue
        Next
        stCopyRow = st
        ChangeEnableToButtonsByCopyRow()
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim stRowData(3) As String
        Dim ii As Integer
        Dim col, colR As Integer
        If LoadFlag <> 2 OrElse gTimeOutFlag OrElse stCopyRow = -1 Then
            Exit Sub
        End If

        Try
            For Each c As DataGridViewCell In grdOutput.SelectedCells
                colR = c.RowIndex
                col = grdOutput.FirstDisplayedScrollingRowIndex
            Next

            If Not IsScanConverterBoardChannel(colR + 1) Then
                Exit Sub
            End If

            If grdOutput.Rows(colR).Cells(1).Value <> "" Then
                If MsgBox(My.Resources.STR115, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = vbCancel Then
                    Exit Sub
                End If
            End If

            If gStatus.OutWearing(stCopyRow \ 4I) = 1 And gStatus.OutWearing(colR \ 4I) = 1 Then
                grdOutput.Rows(colR).Cells(1).Value = grdOutput.Rows(stCopyRow).Cells(2).Value
            End If

            For ii = 2 To grdOutput.ColumnCount - 1
                grdOutput.Rows(colR).Cells(ii).Value = grdOutput.Rows(stCopyRow).Cells(ii).Value
            Next

            gBitmapConfig(colR, 0).Copy(gBitmapConfig(stCopyRow, 0))

            If SaveMe(colR + 1) Then
                MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            End If
            DisplayMe()
            grdOutput.Rows(colR).Selected = True
            ChangeEnableToButtons(colR)
            If col <> -1 Then
                grdOutput.FirstDisplayedScrollingRowIndex = col
            Else
                grdOutput.FirstDisplayedScrollingRowIndex = colR
            End If
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
    End Sub

    Private Function SaveMe(pNo As Integer)
        SaveMe = False
        If mOpen() = False Then
            Exit Function
        End If
        Dim msg As String
        Dim buf As Integer
        If gBitmapConfig(pNo - 1, 0).Status <= IIf(IsBitmap4FarmVersion(), 4, 1) Then
            msg = "@SBM," & pNo & "," & gBitmapConfig(pNo - 1, 0).Status
            If InStr(Mid(mSendMessage(msg, True, 3000), 1, 4), Mid(msg, 1, 4)) = 0 Then
                mClose()
                Exit Function
            End If
        End If
        If gBitmapConfig(pNo - 1, 0).Red <= 255 And gBitmapConfig(pNo - 1, 0).Green <= 255 And gBitmapConfig(pNo - 1, 0).Blue <= 255 Then
            If IsBitmap4FarmVersion() Then
                For index = 0 To 3
                    buf = index + 1
                    msg = "@SBB," & pNo & "," & buf & "," & gBitmapConfig(pNo - 1, 0).Red & "," & gBitmapConfig(pNo - 1, 0).Green & "," & gBitmapConfig(pNo - 1, 0).Blue
                    If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                        mClose()
                        Exit Function
                    End If
                Next
            Else
                msg = "@SBB," & pNo & "," & gBitmapConfig(pNo - 1, 0).Red & "," & gBitmapConfig(pNo - 1, 0).Green & "," & gBitmapConfig(pNo - 1, 0).Blue
                If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        End If
        If gBitmapConfig(pNo - 1, 0).Aspect <= 2 Then
            If IsBitmap4FarmVersion() Then
                For index = 0 To 3
                    buf = index + 1
                    msg = "@SBT," & pNo & "," & buf & "," & gBitmapConfig(pNo - 1, 0).Aspect
                    If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                        mClose()
                        Exit Function
                    End If
                Next
            Else
                msg = "@SBT," & pNo & "," & gBitmapConfig(pNo - 1, 0).Aspect
                If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        End If
        If gBitmapConfig(pNo - 1, 0).Position <= 4 Then
            If IsBitmap4FarmVersion() Then
                For index = 0 To 3
                    buf = index + 1
                    msg = "@SZP," & pNo & "," & buf & "," & gBitmapConfig(pNo - 1, 0).Position
                    If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                        mClose()
                        Exit Function
                    End If
                Next
            Else
                msg = "@SZP," & pNo & "," & gBitmapConfig(pNo - 1, 0).Position
                If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If
        End If
        If gBitmapConfig(pNo - 1, 0).PowerOnBitmap <= 1 Then
            msg = "@SPB," & pNo & "," & gBitmapConfig(pNo - 1, 0).PowerOnBitmap
            If InStr(mSendMessage(msg, True, 3000), msg) = 0 Then
                mClose()
                Exit Function
            End If
        End If

        mClose()
        SaveMe = True
    End Function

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

    Private Sub grdOutput_Scroll(sender As Object, e As ScrollEventArgs) Handles grdOutput.Scroll
        grdOutput.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class

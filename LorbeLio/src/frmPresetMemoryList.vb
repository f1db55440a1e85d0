Public Class frmPresetMemoryList

    ''' <summary>
    ''' Grid row of the copy source, or -1 when no row is marked; Load sets it to -1 before LoadFlag
    ''' becomes 2.
    ''' </summary>
    Private stCopyRow As Integer            ' コピー行数

    ''' <summary>
    ''' Fore color that Cancel writes back over the highlight of the copy source row.
    ''' </summary>
    Private stColor As Color
    Private stClentRow As Integer
    ''' <summary>
    ''' 0 while the Load handler runs and 2 once the grid is built; handlers compare against 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Marks the selected row as copy source, highlights it in DodgerBlue and asks the device for
    ''' that memory; the row is marked whatever LoadPreset returns.
    ''' </summary>
    Private Sub btnCmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim i As Integer
        Dim stRow As Integer


        If LoadFlag <> 2 Then
            Return
        End If

        ' The row of the last cell in SelectedCells wins; with no selected cell stRow keeps its
        ' default 0, so the first row is used.
        For Each objCell As DataGridViewCell In grdPresetMemory.SelectedCells
            stRow = objCell.RowIndex
        Next


        ' A previous source is cancelled first, so at most one row carries the highlight.
        If stCopyRow <> -1 Then
            btnCmdCancel_Click(sender, e)
        End If

        For i = 0 To grdPresetMemory.ColumnCount - 1
            grdPresetMemory.Rows(stRow).Cells(i).Style.ForeColor = Color.DodgerBlue
        Next

        LoadPreset(stRow + 1)
        stCopyRow = stRow
        EscapeFlag()
    End Sub
    Public Function LoadPreset(ByVal pNo As Integer) As Boolean
        Dim stCMD As String
        LoadPreset = False


        If mOpen() = False Then
            Exit Function
        End If

        stCMD = "@GCM," & pNo
        If InStr(mSendMessage(stCMD, True, 3000), stCMD) = 0 Then
            mClose()
            Exit Function

        End If
        mClose()


        LoadPreset = True
    End Function
    Private Sub btnCmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        Dim i As Integer
        '-------------------------------
        '   取り消し
        '-------------------------------

        If LoadFlag <> 2 Then
            Return
        End If

        ' Nothing is marked, so there is no highlight to undo.
        If stCopyRow = -1 Then
            Return      '未選択
        End If

        ' Undoes the DodgerBlue set by Copy on every column of the source row.
        For i = 0 To grdPresetMemory.ColumnCount - 1
            grdPresetMemory.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
        Next

        ' Resetting to -1 makes Paste return early and lets EscapeFlag disable Paste and Cancel.
        stCopyRow = -1

        EscapeFlag()
    End Sub
    Private Sub frmPattenList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Clears the task flag that the Load handler set, so it is True only while this form
        ' exists.
        gTaskFlag(TASK_PRESETMEMORY_LIST) = False
    End Sub
    Private Sub コピーToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnCopy.PerformClick()
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnPaste.PerformClick()
    End Sub

    Private Sub 解除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnEscape.PerformClick()
    End Sub

    Private Sub 初期化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnDelete.PerformClick()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then
            Return
        End If
        Call Close()
    End Sub

    Private Sub grdPresetMemory_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPresetMemory.CellContentDoubleClick
        btnEdit.PerformClick()

    End Sub
    Private Sub grdCRS_CellEnter(ByVal sender As Object, _
                             ByVal e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellEnter
        If LoadFlag <> 2 Then
            Return
        End If
    End Sub
    Private Sub frmPresetMemoryList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFlag = 0
        '-------------------------------
        '   読み込み開始
        '-------------------------------
        gTaskFlag(TASK_PRESETMEMORY_LIST) = True

        ' DisplayMe enables every button, so EscapeFlag must run after it to disable Paste and
        ' Cancel while no row is marked.
        Call DisplayMe()

        stCopyRow = -1
        EscapeFlag()

        ' From here on the guarded handlers act.
        LoadFlag = 2

    End Sub

    ''' <summary>
    ''' Menu entries forward to the buttons through PerformClick, so the guards in the button
    ''' handlers apply to them as well.
    ''' </summary>
    Private Sub ToolStripMenuItemCopy_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemCopy.Click
        btnCopy.PerformClick()
    End Sub

    Private Sub ToolStripMenuItemPaste_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPaste.Click
        btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItemEscape_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemEscape.Click
        btnEscape.PerformClick()
    End Sub
    Private Sub DisplayMe()
        ' The title and the two name headers switch between cross-point and preset wording
        ' depending on IsDALSAVEL2Series.
        Me.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPontMemoryList, My.Resources.PresetMemoryList)
        grdPresetMemory.Columns(2).HeaderText = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemoryNameupperrow, My.Resources.PresetMemoryNameupperrow)
        grdPresetMemory.Columns(3).HeaderText = IIf(IsDALSAVEL2Series(), My.Resources.CrossPoinrMemoryNamelowerrow, My.Resources.PresetMemoryNamelowerrow)
        With grdPresetMemory
            .Rows.Clear()

            For i As Integer = 0 To gPresetMemoryMax - 1
                ' Str$ puts a leading space before a positive number, so row 0 shows " 1"; the
                ' column is right-aligned.
                .Rows.Add( _
                     Str$(i + 1), _
                    IIf(GetUserButtonDisplay(i), "○", "×"), _
                    GetUserButtonNameUpper(i), _
                    GetUserButtonNameLower(i))
                .Item(0, i).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .Item(1, i).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            .Refresh()
        End With
        ' After a timeout every action button is disabled; otherwise all are enabled, Paste and
        ' Cancel included, whether or not demo mode is on.
        If gTimeOutFlag = True Then
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnEscape.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            Return
        End If

        If stDemoFlag = True Then
            btnCopy.Enabled = True
            btnPaste.Enabled = True
            btnEscape.Enabled = True
            btnDelete.Enabled = True
            btnEdit.Enabled = True
            Return
        End If


        btnCopy.Enabled = True
        btnPaste.Enabled = True
        btnEscape.Enabled = True
        btnDelete.Enabled = True
        btnEdit.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the selected memory from the device, except in demo mode, then opens the edit form.
    ''' The list is rebuilt only when gSetFlag(TASK_PRESETMEMORY_EDIT) is True after the dialog closes, so the flag is
    ''' reset first.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim stRow, stIndex As Integer
        '-------------------------------
        '   編集
        '-------------------------------
        gSetFlag(TASK_PRESETMEMORY_EDIT) = False

        ' As in Copy, the last selected cell decides; gPresetMemoryNo gets the 1-based number,
        ' which the @GCM command below also uses.
        For Each objCell As DataGridViewCell In grdPresetMemory.SelectedCells
            gPresetMemoryNo = objCell.RowIndex + 1
            stRow = objCell.RowIndex
            ' Scroll position saved now, because DisplayMe clears the rows and loses it.
            stIndex = grdPresetMemory.FirstDisplayedScrollingRowIndex
        Next

        ' Demo mode skips the device read and goes straight to the edit dialog.
        If stDemoFlag = True Then GoTo STR_EDIT
        Dim stCMD As String
        If mOpen() = False Then
            Exit Sub
        End If
        stCMD = "@GCM," & gPresetMemoryNo
        ' If the read fails, the dialog is not shown.
        If InStr(mSendMessage(stCMD, True, 3000), stCMD) = 0 Then
            mClose()
            Exit Sub
        End If
        mClose()

STR_EDIT:
        With My.Forms.frmPresetMemoryEdit
            .ShowDialog()
            .Dispose()
        End With

        If gSetFlag(TASK_PRESETMEMORY_EDIT) = True Then
            Call DisplayMe()
            EscapeFlag()
            '==================================================
            grdPresetMemory.Rows(stRow).Selected = True

            ' FirstDisplayedScrollingRowIndex is -1 when no row was displayed; in that case the
            ' view scrolls to the edited row.
            If stIndex <> -1 Then
                grdPresetMemory.FirstDisplayedScrollingRowIndex = stIndex
            Else
                grdPresetMemory.FirstDisplayedScrollingRowIndex = stRow
            End If
            '------------------------------
            Call System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    Private Sub ToolStripMenuItemEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemEdit.Click
        btnEdit.PerformClick()
    End Sub

    Private Sub ToolStripMenuItemDelete_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDelete.Click
        btnDelete.PerformClick()
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim strArrayFilter(3) As String
        Dim i As Integer
        Dim stRow As Integer

        If LoadFlag <> 2 Then
            Return
        End If

        ' Paste needs a source marked by Copy.
        If stCopyRow = -1 Then
            Return
        End If

        For Each objCell As DataGridViewCell In grdPresetMemory.SelectedCells
            stRow = objCell.RowIndex
        Next


        ' DisplayMe fills column 1 with "○" or "×", so any row it built asks for confirmation
        ' before being overwritten.
        If grdPresetMemory.Rows(stRow).Cells(1).Value <> "" Then
            '----------
            If MsgBox(My.Resources.STR115,
                      MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        '----------
        For i = 1 To grdPresetMemory.ColumnCount - 1
            ' Starting at column 1 leaves column 0, the memory number, unchanged on the target
            ' row.
            grdPresetMemory.Rows(stRow).Cells(i).Value = grdPresetMemory.Rows(stCopyRow).Cells(i).Value
        Next


        ' gMemory is indexed by memory number, so both rows are shifted by one.
        gMemory(stRow + 1).Copy(gMemory(stCopyRow + 1), gMemory(stRow + 1))

        ' The display flag and names go into the 0-based stCheck/stName slots for the target row,
        ' read back from the cells just pasted.
        SetUserButtonDisplay(stRow, IIf(grdPresetMemory.Rows(stRow).Cells(1).Value = "○", True, False))
        SetUserButtonNameUpper(stRow, grdPresetMemory.Rows(stRow).Cells(2).Value)
        SetUserButtonNameLower(stRow, grdPresetMemory.Rows(stRow).Cells(3).Value)

        mSaveMe()
        ' The success message appears only when the device accepts the write; stCopyRow is kept,
        ' so the same source can be pasted into more rows.
        If SaveMe(stRow + 1) = True Then

            MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
        End If


    End Sub

    ''' <summary>
    ''' Clears the selected memory after confirmation, marks it displayed with empty names and
    ''' writes it to the device.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim stRow, stColumn As Integer
        '===============================

        If LoadFlag <> 2 Then
            Return
        End If

        For Each objCell As DataGridViewCell In grdPresetMemory.SelectedCells
            stRow = objCell.RowIndex
            stColumn = grdPresetMemory.FirstDisplayedScrollingColumnIndex()
        Next

        ' The connection opens before the confirmation and is closed again on Cancel.
        If mOpen() = False Then
            Exit Sub
        End If

        If MsgBox(My.Resources.STR034,
                  MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            mClose()
            Exit Sub
        End If

        '------------------
        gMemory(stRow + 1).Clear()
        ' A cleared memory shows "○" with both names empty, and stCheck/stName below are set to
        ' match.
        grdPresetMemory.Rows(stRow).Cells(1).Value = "○"
        grdPresetMemory.Rows(stRow).Cells(2).Value = ""
        grdPresetMemory.Rows(stRow).Cells(3).Value = ""


        SetUserButtonDisplay(stRow, True)
        SetUserButtonNameUpper(stRow, "")
        SetUserButtonNameLower(stRow, "")

        mSaveMe()
        If SaveMe(stRow + 1) = True Then
            MsgBox(My.Resources.STR016,
                   MsgBoxStyle.Information)
        End If
        mClose()
    End Sub
    Public Function SaveMe(ByVal pNo As Integer) As Boolean
        Dim stCMD As String
        Dim stResult As String
        SaveMe = False

        If mOpen() = False Then
            Exit Function
        End If

ST_SETTING:
        stCMD = "@ECM," & pNo

        ' DALSAVEL2 models send only the video value for each output, others a video,audio pair.
        ' Example for memory 5 with two outputs on a non-DALSAVEL2 model: "@ECM,5,v0,a0,v1,a1".
        If IsDALSAVEL2Series() = True Then
            ' The loop runs over every output channel, from 0 to gOutputChannelMax - 1.
            For j As Integer = 0 To gOutputChannelMax - 1
                stCMD = stCMD & "," & gMemory(pNo).Output(j).Video
            Next
        Else
            For j As Integer = 0 To gOutputChannelMax - 1
                stCMD = stCMD & "," & gMemory(pNo).Output(j).Video & "," & gMemory(pNo).Output(j).Audio
            Next
        End If
        '---------------
        stResult = mSendMessage(stCMD, True, 3000)

        If stResult = "" OrElse InStr(stCMD, stResult) = 0 Then
            mClose()
            Exit Function
        End If
        mClose()

        SaveMe = True
    End Function

    Private Sub OK_Button_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        Close()
    End Sub

    Private Sub grdPresetMemory_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellDoubleClick
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Scrolling gives focus back to the grid once loading is done.
    ''' </summary>
    Private Sub grdPresetMemory_Scroll(sender As Object, e As ScrollEventArgs) Handles grdPresetMemory.Scroll
        If LoadFlag <> 2 Then
            Return
        End If

        grdPresetMemory.Select()
    End Sub

    Private Sub grdPresetMemory_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellContentClick

    End Sub

    '==========================================================
    Private Sub EscapeFlag()
        '----------------------------
        '   取り消し処理
        '----------------------------
        If stCopyRow = -1 Then
            ' Paste and Cancel only have meaning with a copy source, so both follow stCopyRow.
            btnEscape.Enabled = False
            btnPaste.Enabled = False

        Else
            btnEscape.Enabled = True
            btnPaste.Enabled = True
        End If
    End Sub
    Private Function GetUserButtonDisplay(ByVal i As Integer) As Boolean
        '==============================================

        If IsDALSAVEL2Series() Then
            ' Each memory has one stCheck slot at base + row. Example for row 3: 226 on DALSAVEL2, 162
            ' otherwise.
            GetUserButtonDisplay = stCheck(223 + i)
        Else
            GetUserButtonDisplay = stCheck(159 + i)

        End If


    End Function
    Private Function GetUserButtonNameUpper(ByVal pNo As Integer) As String
        '==============================================

        If IsDALSAVEL2Series() Then
            ' Each memory owns two stName slots: the upper name at base + 2 × row, the lower name
            ' at the next index. Example for row 3: 391 and 392 on DALSAVEL2, 263 and 264 otherwise.
            GetUserButtonNameUpper = stName(385 + pNo * 2)
        Else
            GetUserButtonNameUpper = stName(257 + pNo * 2)

        End If

    End Function
    Private Function GetUserButtonNameLower(ByVal pNo As Integer) As String
        '==============================================

        If IsDALSAVEL2Series() Then
            GetUserButtonNameLower = stName(385 + (pNo * 2 + 1))
        Else
            GetUserButtonNameLower = stName(257 + (pNo * 2 + 1))

        End If
    End Function
    ''' <summary>
    ''' The setters write the same slots the getters read, so the next DisplayMe shows what Paste or
    ''' Delete stored here.
    ''' </summary>
    Private Sub SetUserButtonDisplay(ByVal i As Integer, ByVal isChecked As Boolean)
        '==============================================
        If IsDALSAVEL2Series() Then
            stCheck(223 + i) = isChecked
        Else
            stCheck(159 + i) = isChecked
        End If

    End Sub
    Private Sub SetUserButtonNameUpper(ByVal i As Integer, ByVal name As String)
        '==============================================
        If IsDALSAVEL2Series() Then
            stName(385 + i * 2) = name
        Else
            stName(257 + i * 2) = name
        End If
    End Sub
    Private Sub SetUserButtonNameLower(ByVal i As Integer, ByVal name As String)
        '==============================================
        If IsDALSAVEL2Series() Then
            stName(385 + (i * 2 + 1)) = name
        Else
            stName(257 + (i * 2 + 1)) = name
        End If
    End Sub

End Class

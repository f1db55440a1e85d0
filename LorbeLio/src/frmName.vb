''' <summary>
''' Edits the title, the memory names and check flags, and the input and output channel names kept
''' in the shared stName and stCheck arrays. On load, LoadMe copies those arrays into the title box
''' and three grids. OK writes the grid cells back through SaveMe, calls mSaveMe and sets
''' stNameFlag, while Cancel closes without SaveMe. On models where the series check passes, one
''' grid switches between preset and cross-point memories, and each switch writes the shown rows
''' back into the arrays before the other set is loaded. LoadFlag holds back the cell-entry and
''' cancel handlers until loading is done.
''' </summary>
Public Class frmName
    ''' <summary>
    ''' Stays 0 until frmName_Load has run LoadMe and set it to 2; CellEnter and Cancel act only at
    ''' 2, so cell events raised while the grids are being filled do nothing.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Which memory set grdMemoryName shows; it starts at preset memories and only
    ''' btnToggleMemory_Click changes it.
    ''' </summary>
    Private Property LoadMemory As LoadMemory = LorbeLio.LoadMemory.PresetMemory

    ''' <summary>
    ''' Fills every control from stName and stCheck, adding rows in channel order so that grid row i
    ''' maps to array slot i; SaveMe reads the rows back by that same index.
    ''' </summary>
    Private Sub LoadMe()
        txTitle.Text = stName(NAME_TITLE) '名前を読み込む
        grdMemoryName.Rows.Clear()
        LoadMemoryNames()

        Dim i As Integer
        ' Indexes rows 0 to gPresetMemoryMax - 1, which every branch of LoadMemoryNames has just
        ' added.
        For i = 0 To gPresetMemoryMax - 1
            grdMemoryName.Rows.Item(i).Resizable = DataGridViewTriState.[False]
        Next i

        grdMemoryName.Refresh()

        '　IN名
        With grdInName.Rows
            For i = 0 To gInputChannelMax - 1
                ' Column 0 shows the 1-based channel number from Str, which puts a leading space
                ' before positive numbers (Str(1) gives " 1"); column 1 holds the editable name
                ' that SaveMe reads back.
                .Add(Str(i + 1), stName(NAME_INPUT_START + i))
            Next i
        End With

        '入力グリッドの幅を調整
        If InStr(stGIVMachineName, "DALSAVEL-16") Then
            With grdInName
                .Width = .Columns(0).Width + .Columns(1).Width + .Margin.Right 'グリッド幅を列幅から計算
                ' Height is the header plus one row per channel plus 2 pixels; for example, a
                ' 23-pixel header and 22-pixel rows with 16 channels give 23 + 352 + 2 = 377, so
                ' every row shows without scrolling.
                .Height = .ColumnHeadersHeight + .Rows(0).Height * gInputChannelMax + 2
            End With
        End If

        ' Places Label1 5 pixels below the input grid's bottom edge, so it follows any height
        ' change made above.
        Label1.Location = New Point(Label1.Location.X, CType(grdInName.Location.Y + grdInName.Height + 5, Integer))

        ' Caps typed input names at 12 characters; grdName_EditingControlShowing copies this limit
        ' onto the edit box.
        CType(grdInName.Columns(1), DataGridViewTextBoxColumn).MaxInputLength = 12 'i.e. ８(-15)/8A 5次

        For i = 0 To gInputChannelMax - 1
            grdInName.Rows.Item(i).Resizable = DataGridViewTriState.[False]
        Next i

        grdInName.Refresh()

        '　出力名
        With grdOutName.Rows
            For i = 0 To gOutputChannelMax - 1
                .Add(Str(i + 1), stName(NAME_OUTPUT_START + i))
            Next i
        End With

        '出力グリッドの幅を調整
        If InStr(stGIVMachineName, "DALSAVEL-16") Then
            With grdOutName
                .Width = .Columns(0).Width + .Columns(1).Width + .Margin.Right 'グリッド幅を列幅から計算
                .Height = .ColumnHeadersHeight + .Rows(0).Height * gOutputChannelMax + 2
            End With
        End If

        Label3.Location = New Point(Label3.Location.X, CType(grdOutName.Location.Y + grdOutName.Height + 5, Integer))

        ' Output names get the same 12-character cap as input names.
        CType(grdOutName.Columns(1), DataGridViewTextBoxColumn).MaxInputLength = 12 'i.e. ８(-15)/8A 5次

        For i = 0 To gOutputChannelMax - 1
            grdOutName.Rows.Item(i).Resizable = DataGridViewTriState.[False]
        Next i

        grdOutName.Refresh()

        ' The toggle button appears only for the series that has a second memory set, and its
        ' label names the set that is not shown.
        If IsDALSAVEL2Series() Then
            btnToggleMemory.Visible = True
            SetLoadMemoryButtonText()
        Else
            btnToggleMemory.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds grdMemoryName from the arrays for the set chosen by LoadMemory. Each row holds
    ''' number, check flag, upper name and lower name in cells 0 to 3. Outside the series, preset
    ''' memories load whatever LoadMemory holds.
    ''' </summary>
    Private Sub LoadMemoryNames()
        grdMemoryName.Rows.Clear()

        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LorbeLio.LoadMemory.PresetMemory
                    With grdMemoryName.Rows
                        For i = 0 To gPresetMemoryMax - 1
                            ' Preset memory i uses stCheck(DISPLAY_PRESETMEMORY_START + i) and the name pair stName(NAME_PRESETMEMORY_START +
                            ' 2i) and stName(NAME_PRESETMEMORY_START + 2i + 1). For example, memory 3 (i = 2) uses
                            ' stCheck(161), stName(261) and stName(262).
                            .Add(Str(i + 1), stCheck(DISPLAY_PRESETMEMORY_START + i), stName(NAME_PRESETMEMORY_START + i * 2), stName(NAME_PRESETMEMORY_START + i * 2 + 1))
                        Next i
                    End With

                Case LorbeLio.LoadMemory.ClossPointMemory
                    With grdMemoryName.Rows
                        For i = 0 To gPresetMemoryMax - 1
                            ' Cross-point memory i uses stCheck(DISPLAY_CROSSPOINTMEMORY_START + i) and the name pair
                            ' stName(NAME_CROSSPOINTMEMORY_START + 2i) and stName(NAME_CROSSPOINTMEMORY_START + 2i + 1).
                            .Add(Str(i + 1), stCheck(DISPLAY_CROSSPOINTMEMORY_START + i), stName(NAME_CROSSPOINTMEMORY_START + i * 2), stName(NAME_CROSSPOINTMEMORY_START + i * 2 + 1))
                        Next i
                    End With
            End Select
        Else
            With grdMemoryName.Rows
                For i = 0 To gPresetMemoryMax - 1
                    .Add(Str(i + 1), stCheck(DISPLAY_PRESETMEMORY_START + i), stName(NAME_PRESETMEMORY_START + i * 2), stName(NAME_PRESETMEMORY_START + i * 2 + 1))
                Next i
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reverses LoadMe and LoadMemoryNames, writing cells back into the same array slots. Only the
    ''' memory set now shown is written here; the other set was written when btnToggleMemory_Click
    ''' switched away from it.
    ''' </summary>
    Private Sub SaveMe()
        '　メモリーテキスト
        stName(NAME_TITLE) = txTitle.Text

        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LorbeLio.LoadMemory.PresetMemory
                    For i = 0 To gPresetMemoryMax - 1
                        ' A checkbox cell holding Nothing converts to False.
                        stCheck(DISPLAY_PRESETMEMORY_START + i) = CType(grdMemoryName.Rows(i).Cells(1).Value, Boolean)
                        stName(NAME_PRESETMEMORY_START + i * 2) = CType(grdMemoryName.Rows(i).Cells(2).Value, String)
                        stName(NAME_PRESETMEMORY_START + i * 2 + 1) = CType(grdMemoryName.Rows(i).Cells(3).Value, String)
                    Next i

                Case LorbeLio.LoadMemory.ClossPointMemory
                    For i = 0 To gCrossPointMemoryMax - 1
                        stCheck(DISPLAY_CROSSPOINTMEMORY_START + i) = CType(grdMemoryName.Rows(i).Cells(1).Value, Boolean)
                        stName(NAME_CROSSPOINTMEMORY_START + i * 2) = CType(grdMemoryName.Rows(i).Cells(2).Value, String)
                        stName(NAME_CROSSPOINTMEMORY_START + i * 2 + 1) = CType(grdMemoryName.Rows(i).Cells(3).Value, String)
                    Next i
            End Select
        Else
            For i = 0 To gPresetMemoryMax - 1
                stCheck(DISPLAY_PRESETMEMORY_START + i) = CType(grdMemoryName.Rows(i).Cells(1).Value, Boolean)
                stName(NAME_PRESETMEMORY_START + i * 2) = CType(grdMemoryName.Rows(i).Cells(2).Value, String)
                stName(NAME_PRESETMEMORY_START + i * 2 + 1) = CType(grdMemoryName.Rows(i).Cells(3).Value, String)
            Next i
        End If

        '　IN名
        For i = 0 To gInputChannelMax - 1
            stName(NAME_INPUT_START + i) = CType(grdInName.Rows(i).Cells(1).Value, String)
        Next i

        '　OUT名
        For i = 0 To gOutputChannelMax - 1
            stName(NAME_OUTPUT_START + i) = CType(grdOutName.Rows(i).Cells(1).Value, String)
        Next i
    End Sub

    Private Sub frmName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadMe()
        ' Set only after LoadMe, so cell events fired while rows are added are ignored.
        LoadFlag = 2
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        If LoadFlag = 2 Then Me.Close()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The arrays are updated first, then mSaveMe runs and stNameFlag is raised before the form
        ' closes.
        SaveMe()
        mSaveMe()
        stNameFlag = True
        Me.Close()
    End Sub

    Private Sub grdMemoryName_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdMemoryName.CellContentClick
    End Sub

    ''' <summary>
    ''' Once loaded, entering a cell starts editing at once with its text selected. An unnamed
    ''' combo-box column instead gets F4 through SendKeys, which opens its drop-down list.
    ''' </summary>
    Private Sub grdMemoryName_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdMemoryName.CellEnter
        If LoadFlag = 2 Then
            If grdMemoryName.Columns(e.ColumnIndex).Name = "" Then
                If TypeOf grdMemoryName.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                    System.Windows.Forms.SendKeys.Send("{F4}")
                    Exit Sub
                End If
            End If

            grdMemoryName.BeginEdit(True)
        End If
    End Sub

    Private Sub grdMemoryName_Click(sender As Object, e As EventArgs) Handles grdMemoryName.Click
        ' Keeps keyboard focus on the grid after a click, as the scroll handler does after
        ' scrolling.
        grdMemoryName.Select()
    End Sub

    Private Sub grdMemoryName_Scroll(sender As Object, e As ScrollEventArgs) Handles grdMemoryName.Scroll
        grdMemoryName.Select()
    End Sub

    Private Sub grdInName_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdInName.CellContentClick

    End Sub

    ''' <summary>
    ''' Shared by all three grids. The late-bound sender is whichever grid raised the event, and the
    ''' column of its current cell supplies the limit.
    ''' </summary>
    Private Sub grdName_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grdMemoryName.EditingControlShowing, grdInName.EditingControlShowing, grdOutName.EditingControlShowing
        ' Mono does not pass a column's MaxInputLength on to its cells, so the edit box takes it here.
        If TypeOf e.Control Is TextBox Then CType(e.Control, TextBox).MaxLength = CType(sender.CurrentCell.OwningColumn, DataGridViewTextBoxColumn).MaxInputLength
    End Sub

    ''' <summary>
    ''' Writes the shown set back into the arrays, switches LoadMemory, relabels columns 2 and 3,
    ''' reloads the grid from the other set and updates the button text.
    ''' </summary>
    Private Sub btnToggleMemory_Click(sender As Object, e As EventArgs) Handles btnToggleMemory.Click
        If Threading.Thread.CurrentThread.CurrentCulture.Name <> "ja-JP" Then
            ' In any culture other than ja-JP, the header is set to 46 pixels high on every
            ' toggle, whichever set is shown.
            grdMemoryName.ColumnHeadersHeight = 46

        End If

        Select Case Me.LoadMemory
            Case LorbeLio.LoadMemory.PresetMemory
                Me.LoadMemory = LorbeLio.LoadMemory.ClossPointMemory
                ' The button is visible only when the series check passes, so in practice IIf
                ' picks the cross-point headers.
                grdMemoryName.Columns(2).HeaderText = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemoryNameupperrow, My.Resources.PresetMemoryNameupperrow)
                grdMemoryName.Columns(3).HeaderText = IIf(IsDALSAVEL2Series(), My.Resources.CrossPoinrMemoryNamelowerrow, My.Resources.PresetMemoryNamelowerrow)

                '現在の値を保存してから表示を変更
                For i = 0 To gPresetMemoryMax - 1
                    stCheck(DISPLAY_PRESETMEMORY_START + i) = CType(grdMemoryName.Rows(i).Cells(1).Value, Boolean)
                    stName(NAME_PRESETMEMORY_START + i * 2) = CType(grdMemoryName.Rows(i).Cells(2).Value, String)
                    stName(NAME_PRESETMEMORY_START + i * 2 + 1) = CType(grdMemoryName.Rows(i).Cells(3).Value, String)
                Next i


                ' Runs after the write-back because it clears the rows and rebuilds them from the
                ' arrays; calling it first would lose the edits in the grid.
                LoadMemoryNames()

            Case LorbeLio.LoadMemory.ClossPointMemory
                Me.LoadMemory = LorbeLio.LoadMemory.PresetMemory
                grdMemoryName.Columns(2).HeaderText = My.Resources.PresetMemoryNameupperrow
                grdMemoryName.Columns(3).HeaderText = My.Resources.PresetMemoryNamelowerrow

                '現在の値を保存してから表示を変更
                For i = 0 To gCrossPointMemoryMax - 1
                    stCheck(DISPLAY_CROSSPOINTMEMORY_START + i) = CType(grdMemoryName.Rows(i).Cells(1).Value, Boolean)
                    stName(NAME_CROSSPOINTMEMORY_START + i * 2) = CType(grdMemoryName.Rows(i).Cells(2).Value, String)
                    stName(NAME_CROSSPOINTMEMORY_START + i * 2 + 1) = CType(grdMemoryName.Rows(i).Cells(3).Value, String)
                Next i

                LoadMemoryNames()
        End Select

        SetLoadMemoryButtonText()

        grdMemoryName.Refresh()
    End Sub

    ''' <summary>
    ''' Labels the button with the set it will switch to: while presets are shown it offers
    ''' cross-point memories, and the other way round.
    ''' </summary>
    Private Sub SetLoadMemoryButtonText()
        Select Case Me.LoadMemory
            Case LorbeLio.LoadMemory.PresetMemory
                btnToggleMemory.Text = My.Resources.DisplayCrossPointMemory
            Case LorbeLio.LoadMemory.ClossPointMemory
                btnToggleMemory.Text = My.Resources.DisplayPresetMemory
        End Select
    End Sub
End Class

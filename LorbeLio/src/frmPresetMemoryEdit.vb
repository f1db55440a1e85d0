Public Class frmPresetMemoryEdit
    '-------------------------------------------------------------------------------
    '   Global variable
    '-------------------------------------------------------------------------------
    Private LoadFlag As Integer
    Private ScrollFlag As Boolean
    Private stSelectRowIndex As Integer
    Private stMemory As tagMemory
    ''' <summary>
    ''' The mode btnSend1 uses to decide whether it writes Video, Audio or both fields of gMemory.
    ''' It is set from gSwitchingMode at load and by the three mode buttons, and
    ''' DisplaySwitchingMode can override it for some model types.
    ''' </summary>
    Private stSwitchingMode As Integer
    '-------------------------------------------------------------------------------
    '   Local variable
    '-------------------------------------------------------------------------------
    Dim previousValue As String   '変更前の値(通知メッセージ用)
    ''' <summary>
    ''' mSetDiffFlag sets it from the edit handlers, and a successful SaveMe clears it through
    ''' mClearDiffFlag. btnFOK checks it together with btnApply.Enabled to decide whether to ask
    ''' before closing.
    ''' </summary>
    Dim DiffFlag As Boolean	 '変更フラグ(通知メッセージ用)
    ''' <summary>
    ''' The form width, captured at load before LoadChannel moves the grid. LoadChannel uses it to
    ''' center the grid.
    ''' </summary>
    Private stWidth As Integer
    ''' <summary>
    ''' The grid's designer Left position, captured before LoadChannel changes it. It is the fixed
    ''' base of the centering sum in LoadChannel.
    ''' </summary>
    Private stLeft As Integer
    ''' <summary>
    ''' The form height last handled by Resize. A resize that changes only the width is skipped, so
    ''' the grid is not rebuilt for nothing.
    ''' </summary>
    Private RecentHeight As Integer

    ''' <summary>
    ''' Makes Enter move focus like Tab, and Shift+Enter move it backwards, whenever the active
    ''' control is not exactly a Button. The check compares exact types, so a class derived from
    ''' Button still gets the Tab behaviour. On a Button, Enter goes to the base class so it still
    ''' clicks. Ctrl+Enter and Alt+Enter are passed through unchanged.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Dim cntl As Control = Me.ActiveControl
        Try
            If cntl IsNot Nothing Then
                ' Console output here is diagnostic only and does not affect how keys are handled.
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", cntl.Name)
                'ボタンの場合
                If cntl.GetType() Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            'ボタン以外の場合は、Enter => Tab としてほしい場合
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                'Tabキーを押した時と同じ動作をさせる
                'Shift+Enterの時は逆順にする
                ProcessTabKey(Not ((keyData And Keys.Shift) = Keys.Shift))
                ' Returning True marks the key as handled, so the framework does not also treat
                ' Enter as a default-button press.
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Only the base 0606 model type shows the mode label, tinted and captioned by stSwitchingMode.
    ''' The V and A variants force stSwitchingMode to VIDEO or AUDIO and hide the label, whatever
    ''' the caller had set. So for those models, the mode buttons and the load-time gSwitchingMode
    ''' have no lasting effect.
    ''' </summary>
    Public Sub DisplaySwitchingMode()
        Select Case gModelType
            Case ModelTypes.DALSAVEL0606
                lblSwitchingMode.Visible = True
                Select Case stSwitchingMode
                    Case SwitchingModes.VA
                        lblSwitchingMode.BackColor = Color.Orange
                        lblSwitchingMode.Text = "V&A"
                    Case SwitchingModes.VIDEO
                        lblSwitchingMode.BackColor = Color.LightGreen
                        lblSwitchingMode.Text = "Video"
                    Case SwitchingModes.AUDIO
                        ' ARGB with alpha 100 of 255 and full red, which gives a translucent red
                        ' behind the text.
                        lblSwitchingMode.BackColor = Color.FromArgb(&H64, &HFF, 0, 0)
                        lblSwitchingMode.Text = "Audio"
                    Case Else
                End Select
            Case ModelTypes.DALSAVEL0606V
                stSwitchingMode = SwitchingModes.VIDEO
                lblSwitchingMode.Visible = False
            Case ModelTypes.DALSAVEL0606A
                stSwitchingMode = SwitchingModes.AUDIO
                lblSwitchingMode.Visible = False

            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Rewrites the grid values from gMemory and logs any exception instead of throwing it. Refresh
    ''' and DoEvents then force an immediate repaint, so the new values show even while the calling
    ''' click handler is still running.
    ''' </summary>
    Public Sub DisplayChannelSelect()
        Try
            DisplayChannel()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Me.Refresh()
        Application.DoEvents()
    End Sub
   
    Private Sub frmPresetMemoryEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' Both values are captured before LoadChannel, because LoadChannel moves
            ' grdChannel.Left while centering it.
            stWidth = Me.Width
            stLeft = grdChannel.Left

            ' While LoadFlag is not Loaded, the handlers fired by setting chkCheck, the name boxes
            ' and the up-down values below exit early. Loading therefore does not mark the form as
            ' changed.
            LoadFlag = SubFormLoadFlag.[Nothing]

            ' Cleared on every open. Only a successful SaveMe sets it back to True.
            gSetFlag(SettingFlags.PresetMemory) = False
            Me.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemory, My.Resources.STR_PRESET_MEMORY) & " " & gPresetMemoryNo
            Label19.Text = IIf(IsDALSAVEL2Series(), My.Resources.CrossPointMemory, My.Resources.STR_PRESET_MEMORY)
            ' User buttons are zero-based, so memory 1 reads button slot 0.
            chkCheck.Checked = GetUserButtonDisplay(gPresetMemoryNo - 1)
            txCh1Up.Text = GetUserButtonNameUpper(gPresetMemoryNo - 1)
            txCh1Down.Text = GetUserButtonNameLower(gPresetMemoryNo - 1)

            ' LoadChannel must run first, because it creates the rows and sets gRowMax.
            ' DisplayChannel relies on both.
            LoadChannel()
            DisplayChannelSelect()

            ' Only the grpSwitchingMode visibility chosen here lasts. The assignment to
            ' stSwitchingMode after this Select replaces the mode with gSwitchingMode, and
            ' DisplaySwitchingMode may then force it again.
            Select Case gModelType
                Case ModelTypes.DALSAVEL0606
                    If stCheck(CheckItems.VAOnly) Then
                        grpSwitchingMode.Visible = True
                        stSwitchingMode = SwitchingModes.VA
                    Else
                        stSwitchingMode = SwitchingModes.VIDEO
                        grpSwitchingMode.Visible = False
                    End If
                Case ModelTypes.DALSAVEL0606V
                    grpSwitchingMode.Visible = False
                    stSwitchingMode = SwitchingModes.VIDEO
                Case ModelTypes.DALSAVEL0606A
                    grpSwitchingMode.Visible = False
                    stSwitchingMode = SwitchingModes.AUDIO
            End Select
            stSwitchingMode = gSwitchingMode
            DisplaySwitchingMode()

            ' The labels are set directly here because numIN1_ValueChanged and
            ' numOUT1_ValueChanged exit while LoadFlag is not yet Loaded.
            numIN1.Maximum = gInputChannelMax
            numOUT1.Maximum = gOutputChannelMax
            SetLabelIn(numIN1.Value)
            SetLabelOut(numOUT1.Value)

            ' From here on, edits raise the change flag and the buttons respond.
            LoadFlag = SubFormLoadFlag.Loaded

            DisplayChannel()
            btnFOK.Select()

        Catch ex As Exception
            ' Even after a load error the form is marked Loaded, so OK, Cancel and Apply still
            ' work.
            LoadFlag = SubFormLoadFlag.Loaded
        End Try

    End Sub

    Private Sub frmPresetMemoryEdit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Any paint also marks the form as loaded, independent of how far Load got.
        LoadFlag = SubFormLoadFlag.Loaded
    End Sub

    ''' <summary>
    ''' Returns True only when mOpen succeeds, the command is sent, and the reply is found inside
    ''' the command text. When the form is not loaded, the early exit returns Boolean's default,
    ''' False.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim stCommand As String
        Dim Message As String
        Dim I As Integer

        If LoadFlag <> SubFormLoadFlag.Loaded Then
            Exit Function
        End If

        SaveMe = False

        ' The user button index is zero-based (memory 1 is button 0), while gMemory is indexed by
        ' the memory number itself. The name and display flag are stored before the send, so they
        ' are kept even if the unit rejects the command.
        SetUserButtonDisplay(gPresetMemoryNo - 1, chkCheck.Checked)
        SetUserButtonNameUpper(gPresetMemoryNo - 1, txCh1Up.Text)
        SetUserButtonNameLower(gPresetMemoryNo - 1, txCh1Down.Text)
        ' Runs after the three setters, so it acts on the updated stCheck and stName values.
        mSaveMe()

        If mOpen() = True Then
            'Generate stCommand
            stCommand = "@ECM," & gPresetMemoryNo
            ' Appends one group per output, in output order. For example, memory 3 with two
            ' outputs on the default branch gives "@ECM,3,v1,a1,v2,a2". Entries that btnSend1
            ' marked invalid are sent as -1.
            For I = 0 To gOutputChannelMax - 1
                Select Case gModelType
                    Case ModelTypes.DALSAVEL0606
                        ' The L2 series on the base model sends only the video input per output,
                        ' matching the grid, which hides the audio column for that series.
                        If IsDALSAVEL2Series() Then
                            stCommand = stCommand & "," & gMemory(gPresetMemoryNo).Output(I).Video
                        Else
                            stCommand = stCommand & "," & gMemory(gPresetMemoryNo).Output(I).Video & "," & gMemory(gPresetMemoryNo).Output(I).Audio
                        End If
                    Case ModelTypes.DALSAVEL0606V
                        stCommand = stCommand & "," & gMemory(gPresetMemoryNo).Output(I).Video
                    ' The A model type sends only audio values, and the V model type only video
                    ' values.
                    Case ModelTypes.DALSAVEL0606A
                        stCommand = stCommand & "," & gMemory(gPresetMemoryNo).Output(I).Audio
                    Case Else
                        stCommand = stCommand & "," & gMemory(gPresetMemoryNo).Output(I).Video & "," & gMemory(gPresetMemoryNo).Output(I).Audio
                End Select
            Next

            'Send to Unit
            Message = mSendMessage(stCommand, True, 3000)
            ' The connection is closed right after the send, whether or not a reply came back.
            mClose()

            ' InStr returns the 1-based position of the reply inside stCommand, and a nonempty reply at
            ' any nonzero position counts as success. Only then are the change flag and Apply cleared and the
            ' preset marked as set.
            If Message <> "" AndAlso InStr(stCommand, Message) Then
                mClearDiffFlag(DiffFlag, btnApply)
                gSetFlag(SettingFlags.PresetMemory) = True
                SaveMe = True
            End If
        End If

    End Function


    ''' <summary>
    ''' Closes at once when nothing changed or Apply is disabled. Otherwise it asks for confirmation
    ''' and saves. On a failed save the form stays open, so the edits are not lost.
    ''' </summary>
    Private Sub btnFOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFOK.Click
        Dim Result As Integer

        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub

        If DiffFlag = False Or btnApply.Enabled = False Then
            Me.Close()
            Exit Sub
        End If
        ' Cancel keeps the form open with the edits and the change flag unchanged.
        Result = MsgBox(My.Resources.STR013, (MsgBoxStyle.OkCancel Or MsgBoxStyle.Question))
        If Result = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        If SaveMe() Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        Me.Close()

    End Sub


    ''' <summary>
    ''' Closes without sending. Any input that btnSend1 already wrote into gMemory stays there.
    ''' </summary>
    Private Sub btnFCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFCancel.Click
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub

        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves without closing. On success no message is shown, and SaveMe has already cleared the
    ''' change flag and disabled Apply through mClearDiffFlag.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub

        If SaveMe() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub


    Private Sub chkCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCheck.CheckedChanged
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
        ' Toggling the display flag counts as a change, even though it is only stored locally
        ' until SaveMe.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txCh1Up_Enter(sender As System.Object, e As System.EventArgs) Handles txCh1Up.Enter
        MyControlSelect_Enter()
    End Sub
    Private Sub txCh1Up_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txCh1Up.KeyPress
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txCh1Up_TextChanged(sender As System.Object, e As System.EventArgs) Handles txCh1Up.TextChanged
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txCh1Down_Enter(sender As System.Object, e As System.EventArgs) Handles txCh1Down.Enter
        MyControlSelect_Enter()
    End Sub
    Private Sub txCh1Down_TextChanged(sender As System.Object, e As System.EventArgs) Handles txCh1Down.TextChanged
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numCh_Enter(sender As System.Object, e As System.EventArgs)
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Assigns the input in numIN1 to the output in numOUT1, or to every output when numOUT1 is 0.
    ''' The change goes into gMemory only; SaveMe sends it to the unit.
    ''' </summary>
    Private Sub btnSend1_Click(sender As System.Object, e As System.EventArgs) Handles btnSend1.Click
        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
        ' When the unit's front power key is off, nothing is written.
        If gStatus.FrontPowerKey = OnOff.OFF Then
            Exit Sub
        End If

        ' Input 0 skips the mChkInCh check and is written as 0.
        If numIN1.Value > 0 Then
            If mChkInCh(numIN1.Value) = False Then
                Exit Sub
            End If
        End If

        ' Output 0 means all outputs, so it skips the mChkOutCh check.
        If numOUT1.Value > 0 Then
            If mChkOutCh(numOUT1.Value) = False Then
                Exit Sub
            End If
        End If

        With Me
            ' The mode decides which fields change. VA writes Video and Audio, VIDEO only Video,
            ' AUDIO only Audio. Any other value takes the Case Else branch, which writes both.
            Select Case stSwitchingMode
                Case SwitchingModes.VA
                    'Set Audio-Video
                    If numOUT1.Value = 0 Then
                        For i = 0 To gOutputChannelMax - 1
                            ' For each output, mChkInOutCh must allow this input-output pair, or
                            ' the input must be 0. Otherwise the output gets -1. For example, with
                            ' input 2 on four outputs, if the pair (2,3) fails, outputs 1, 2 and 4
                            ' get 2 and output 3 gets -1.
                            If mChkInOutCh(numIN1.Value, i + 1) = True Or numIN1.Value = 0 Then
                                gMemory(gPresetMemoryNo).Output(i).Video = numIN1.Value
                                gMemory(gPresetMemoryNo).Output(i).Audio = numIN1.Value
                            Else
                                gMemory(gPresetMemoryNo).Output(i).Video = -1
                                gMemory(gPresetMemoryNo).Output(i).Audio = -1
                            End If
                        Next
                    Else
                        ' A single output is addressed zero-based, and this path writes without
                        ' the mChkInOutCh pair check.
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Video = numIN1.Value
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Audio = numIN1.Value
                    End If
                Case SwitchingModes.VIDEO
                    'Video
                    If numOUT1.Value = 0 Then
                        For i = 0 To gOutputChannelMax - 1
                            If mChkInOutCh(numIN1.Value, i + 1) = True Or numIN1.Value = 0 Then
                                gMemory(gPresetMemoryNo).Output(i).Video = numIN1.Value
                            Else
                                gMemory(gPresetMemoryNo).Output(i).Video = -1
                            End If
                        Next
                    Else
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Video = numIN1.Value
                    End If
                Case SwitchingModes.AUDIO
                    'Audio
                    If numOUT1.Value = 0 Then
                        For i = 0 To gOutputChannelMax - 1
                            If mChkInOutCh(numIN1.Value, i + 1) = True Or numIN1.Value = 0 Then
                                gMemory(gPresetMemoryNo).Output(i).Audio = numIN1.Value
                            Else
                                gMemory(gPresetMemoryNo).Output(i).Audio = -1
                            End If
                        Next
                    Else
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Audio = numIN1.Value
                    End If
                Case Else
                    If numOUT1.Value = 0 Then
                        For i = 0 To gOutputChannelMax - 1
                            ' Unlike the other modes, this branch checks each output's current
                            ' Video value with mChkInOutCh, not the newly chosen input.
                            If mChkInOutCh(gMemory(gPresetMemoryNo).Output(i).Video, i + 1) = True Or numIN1.Value = 0 Then
                                gMemory(gPresetMemoryNo).Output(i).Video = numIN1.Value
                                gMemory(gPresetMemoryNo).Output(i).Audio = numIN1.Value
                            Else
                                gMemory(gPresetMemoryNo).Output(i).Video = -1
                                gMemory(gPresetMemoryNo).Output(i).Audio = -1
                            End If
                        Next
                    Else
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Video = numIN1.Value
                        gMemory(gPresetMemoryNo).Output(numOUT1.Value - 1).Audio = numIN1.Value
                    End If
            End Select
            ' Redraws the grid from the updated gMemory, then marks the form as changed so Apply
            ' is enabled.
            DisplayChannelSelect()
            numIN1.Maximum = gInputChannelMax
            mSetDiffFlag(DiffFlag, btnApply)
        End With
    End Sub

    ''' <summary>
    ''' The mode buttons only change stSwitchingMode. DisplaySwitchingMode forces the mode back for
    ''' the V and A model types.
    ''' </summary>
    Private Sub btnVA_Click(sender As System.Object, e As System.EventArgs) Handles btnVA.Click
        stSwitchingMode = SwitchingModes.VA
        DisplaySwitchingMode()
    End Sub
    Private Sub btnVideo_Click(sender As System.Object, e As System.EventArgs) Handles btnVideo.Click
        stSwitchingMode = SwitchingModes.VIDEO
        DisplaySwitchingMode()
    End Sub
    Private Sub btnAudio_Click(sender As System.Object, e As System.EventArgs) Handles btnAudio.Click
        stSwitchingMode = SwitchingModes.AUDIO
        DisplaySwitchingMode()
    End Sub
    ''' <summary>
    ''' Builds the grid rows from the current gMemory and sizes and centers the grid. It also sets
    ''' the shared gRowMax, which DisplayChannel and Resize rely on. Each visible row holds gRowMax
    ''' groups of three cells: a label, a video value and an audio value.
    ''' </summary>
    Private Sub LoadChannel()
        Dim rowsvideo(gOutputChannelMax - 1) As String
        Dim rowsaudio(gOutputChannelMax - 1) As String
        Dim Channel(gOutputChannelMax - 1) As Integer
        Dim RowDataGrid As Integer
        Dim ColumnMax As Integer
        Dim Cnt As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim Width As Integer

        '各行に表示する項目を設定する
        ColumnMax = GetNumberOfRowDataGridViewOfChannel()
        ' ColumnMax is the number of grid rows, and gRowMax is the number of column groups. For
        ' example, 32 outputs give 16 rows and 2 groups, and 8 outputs give 8 rows and 1 group.
        gRowMax = gOutputChannelMax / ColumnMax
        Dim CH(ColumnMax - 1, (gRowMax - 1)) As Integer
        Cnt = 0
        ' CH(X, Y) = Y * ColumnMax + X, the zero-based output shown in grid row X, group Y. With
        ' 16 rows and 2 groups, row 0 shows outputs 1 and 17.
        For Y1 As Integer = 0 To gRowMax - 1
            For X1 As Integer = 0 To (ColumnMax - 1)
                CH(X1, Y1) = Cnt
                Cnt = Cnt + 1
            Next
        Next
        ' The text for every output is built before the rows are added, so each row can pull any
        ' output's cells by index.
        For X = 0 To gOutputChannelMax - 1
            Channel(X) = X + 1
            rowsvideo(X) = mDisplayOutput(IOType.VIDEO, Channel(X), gPresetMemoryNo, True)
            rowsaudio(X) = mDisplayOutput(IOType.AUDIO, Channel(X), gPresetMemoryNo, True)
        Next

        'rowsvideo()をdataGridViewに追加する
        With grdChannel
            ' Clearing first keeps repeated calls from stacking duplicate rows.
            .Rows.Clear()
            For X = 0 To (ColumnMax - 1)
                ' gRowMax picks the number of cells per row: 3, 6 or 12. Case Else fills four
                ' groups, reading CH(X, 0) through CH(X, 3).
                Select Case gRowMax
                    Case 1
                        .Rows.Add(New Object() {mDisplayOutputLabel(CH(X, 0) + 1), rowsvideo(CH(X, 0)), rowsaudio(CH(X, 0))})
                    Case 2
                        .Rows.Add(New Object() {mDisplayOutputLabel(CH(X, 0) + 1), rowsvideo(CH(X, 0)), rowsaudio(CH(X, 0)), _
                         mDisplayOutputLabel(CH(X, 1) + 1), rowsvideo(CH(X, 1)), rowsaudio(CH(X, 1))})
                    Case Else
                        .Rows.Add(New Object() {mDisplayOutputLabel(CH(X, 0) + 1), rowsvideo(CH(X, 0)), rowsaudio(CH(X, 0)), _
                         mDisplayOutputLabel(CH(X, 1) + 1), rowsvideo(CH(X, 1)), rowsaudio(CH(X, 1)), _
                         mDisplayOutputLabel(CH(X, 2) + 1), rowsvideo(CH(X, 2)), rowsaudio(CH(X, 2)), _
                         mDisplayOutputLabel(CH(X, 3) + 1), rowsvideo(CH(X, 3)), rowsaudio(CH(X, 3))})

                End Select
            Next

            '表示する行数を表示
            If (gOutputChannelMax = CH_TOTAL.One_Core) Then
                ' For the One_Core total, the grid scrolls, and its height is the header plus
                ' gInputChannelMax / (gRowMax * RowColumn.TWO) rows plus 2. Width keeps the
                ' scrollbar width so it can be added to the grid width below.
                grdChannel.ScrollBars = ScrollBars.Vertical
                Width = SystemInformation.VerticalScrollBarWidth
                .Height = .ColumnHeadersHeight + (.Rows(0).Height * (gInputChannelMax / (gRowMax * RowColumn.TWO))) + 2
                .Enabled = True   '手動スクロール可能にする
            Else
                ' For other totals, the grid shows every row without a scrollbar and is disabled,
                ' so it cannot be scrolled or edited.
                grdChannel.ScrollBars = ScrollBars.None
                Width = 0
                .Height = .Rows(0).Height + (.Rows(1).Height * (gInputChannelMax / gRowMax))
                .Enabled = False   '手動スクロール不可能にする
            End If

            ' Sets column widths and the grid width for the chosen group count. Case 4 matches no
            ' other code, so the designer widths and position stay as they are.
            Select Case gRowMax
                Case 1
                    .Columns(TableColumn.IN).Width = lblIN.Width
                    .Columns(TableColumn.VIDEO).Width = lblIN.Width
                    .Columns(TableColumn.AUDIO).Width = lblIN.Width
                    If IsDALSAVEL2Series() Then
                        .Width = .Columns(TableColumn.IN).Width + .Columns(TableColumn.VIDEO).Width + Width
                        ' DALSAVEL2 series shows no audio column.
                        .Columns(TableColumn.AUDIO).Visible = False
                    Else
                        .Width = .Columns(TableColumn.IN).Width + .Columns(TableColumn.VIDEO).Width + .Columns(TableColumn.AUDIO).Width + Width
                    End If

                    ' The grid is centered in the space right of stLeft. For example, stWidth 800,
                    ' stLeft 20 and grid width 300 leave 480 spare, so Left becomes 20 + 240 =
                    ' 260. The crosspoint label follows the grid.
                    RowDataGrid = stWidth - (stLeft + .Width)
                    .Left = stLeft + (RowDataGrid / RowColumn.TWO)
                    lblCrossPointEx.Left = .Left
                Case 2
                    ' Each of the six columns is 150 wide, so the grid is 900 plus any scrollbar
                    ' width.
                    .Columns(TableColumn.IN).Width = 150
                    .Columns(TableColumn.VIDEO).Width = .Columns(TableColumn.IN).Width
                    .Columns(TableColumn.AUDIO).Width = .Columns(TableColumn.IN).Width
                    .Columns(TableColumn.IN + TableColumn.COLUMN_NUMBER).Width = .Columns(TableColumn.IN).Width
                    .Columns(TableColumn.VIDEO + TableColumn.COLUMN_NUMBER).Width = .Columns(TableColumn.IN).Width
                    .Columns(TableColumn.AUDIO + TableColumn.COLUMN_NUMBER).Width = .Columns(TableColumn.IN).Width
                    .Width = .Columns(TableColumn.IN).Width + .Columns(TableColumn.VIDEO).Width + _
                            .Columns(TableColumn.AUDIO).Width + .Columns(TableColumn.IN + TableColumn.COLUMN_NUMBER).Width + _
                            .Columns(TableColumn.VIDEO + TableColumn.COLUMN_NUMBER).Width + .Columns(TableColumn.AUDIO + TableColumn.COLUMN_NUMBER).Width + Width
                    RowDataGrid = stWidth - (stLeft + .Width)
                    .Left = stLeft + (RowDataGrid / RowColumn.TWO)
                    lblCrossPointEx.Left = .Left
                Case 4
            End Select
            ' Column groups beyond gRowMax are hidden. A cell's column index is its base column
            ' plus the group number times TableColumn.COLUMN_NUMBER.
            Select Case gRowMax
                Case 1
                    .Columns(TableColumn.IN + RowColumn.ONE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.VIDEO + RowColumn.ONE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.AUDIO + RowColumn.ONE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.IN + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.VIDEO + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.AUDIO + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.IN + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.VIDEO + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.AUDIO + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                Case 2
                    .Columns(TableColumn.IN + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.VIDEO + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.AUDIO + RowColumn.TWO * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.IN + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.VIDEO + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                    .Columns(TableColumn.AUDIO + RowColumn.THREE * TableColumn.COLUMN_NUMBER).Visible = False
                Case 4
            End Select
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Rewrites only the video and audio cells of the rows LoadChannel created. Label cells and the
    ''' layout are left alone. It depends on gRowMax and the row count from LoadChannel, so
    ''' LoadChannel must have run first.
    ''' </summary>
    Private Sub DisplayChannel()
        Dim rowsvideo(gOutputChannelMax - 1) As String
        Dim rowsaudio(gOutputChannelMax - 1) As String
        Dim Channel(gOutputChannelMax - 1) As Integer
        Dim ColumnMax As Integer
        Dim Cnt As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim R As Integer

        '各行に表示する項目を設定する
        ColumnMax = Fix(gOutputChannelMax / gRowMax)
        Dim CH(ColumnMax - 1, (gRowMax - 1)) As Integer
        Cnt = 0
        For Y1 As Integer = 0 To gRowMax - 1
            For X1 As Integer = 0 To (ColumnMax - 1)
                CH(X1, Y1) = Cnt
                Cnt = Cnt + 1
            Next
        Next
        For X = 0 To gOutputChannelMax - 1
            Channel(X) = X + 1
            rowsvideo(X) = mDisplayOutput(IOType.VIDEO, Channel(X), gPresetMemoryNo, True)
            rowsaudio(X) = mDisplayOutput(IOType.AUDIO, Channel(X), gPresetMemoryNo, True)
        Next

        ColumnMax = 0

        ' For grid row i and group X, the video cell is at column RowColumn.ONE and the audio cell
        ' at RowColumn.TWO, each shifted by X times RowColumn.THREE.
        For i = 0 To grdChannel.RowCount - 1
            For X = 0 To gRowMax - 1
                grdChannel.Item(RowColumn.ONE + (X * RowColumn.THREE), i).Value = rowsvideo(CH(i, X))
                grdChannel.Item(RowColumn.TWO + (X * RowColumn.THREE), i).Value = rowsaudio(CH(i, X))
                ColumnMax = ColumnMax + 1
            Next
        Next

        grdChannel.Refresh()
    End Sub

    Private Sub numIN1_Enter(sender As Object, e As System.EventArgs) Handles numIN1.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Delegates to mNumericUpDownLostFocus with the control that lost focus.
    ''' </summary>
    Private Sub numIN1_LostFocus(sender As Object, e As System.EventArgs) Handles numIN1.LostFocus
        mNumericUpDownLostFocus(numIN1)
    End Sub

    Private Sub numOUT1_Enter(sender As Object, e As System.EventArgs) Handles numOUT1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numOUT1_LostFocus(sender As Object, e As System.EventArgs) Handles numOUT1.LostFocus
        mNumericUpDownLostFocus(numOUT1)
    End Sub

    ''' <summary>
    ''' A positive input shows its custom name from stName(pValue), or "IN" plus the number when
    ''' that name is empty. For example, input 3 with an empty stName(3) shows STR_IN &amp; "3".
    ''' LogicalChannelNumber.Off shows the off text, and any other value shows the no-control text.
    ''' Exceptions are logged and leave the label unchanged.
    ''' </summary>
    Private Sub SetLabelIn(pValue As Integer)
        Dim stWork As String = ""
        Try
            If pValue > 0 Then '入力チャンネルの場合
                stWork = stName(1 + (pValue - 1))       'チャンネル1-Virtualに格納されている値を取得
                ' Len is used as a condition: any nonzero length counts as True.
                If Len(stWork) Then
                    lblIN.Text = stWork
                Else
                    lblIN.Text = My.Resources.STR_IN & pValue
                End If
            ElseIf pValue = LogicalChannelNumber.Off Then
                lblIN.Text = My.Resources.STR_OFF_LM
            Else
                lblIN.Text = My.Resources.STR_NO_CONTROL
            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub
    ''' <summary>
    ''' Output names start at stName index 129, so output 1 reads index 129 and output 4 reads index
    ''' 132. Value 0 shows the all-outputs text.
    ''' </summary>
    Private Sub SetLabelOut(pValue As Integer)
        Try
            Dim stWork As String = ""
            If pValue <> 0 Then '出力チャンネルの場合
                stWork = stName(129 + pValue - 1)       'チャンネル1-Virtualに格納されている値を取得
                If Len(stWork) Then
                    lblOUT.Text = stWork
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

    ''' <summary>
    ''' While loading, the label is set directly by Load instead of here.
    ''' </summary>
    Private Sub numIN1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numIN1.ValueChanged
        Try
            If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
            SetLabelIn(numIN1.Value)
        Catch ex As Exception
            Console.WriteLine("numIN1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub

    Private Sub numOUT1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numOUT1.ValueChanged
        Try
            If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
            SetLabelOut(numOUT1.Value)
        Catch ex As Exception
            Console.WriteLine("numOUT1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the Enter handlers. It acts on ActiveControl, not the sender, so the text is
    ''' selected in whichever control now has focus.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub
            ' Selects all text of a TextBox, or of an up-down control's second child. For other
            ' controls the cast raises an exception, which is ignored.
            If TypeOf Me.ActiveControl Is TextBox Then
                CType(Me.ActiveControl, TextBox).SelectAll()
            Else
                CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
            End If
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub

    Private Sub Label21_Click(sender As System.Object, e As System.EventArgs) Handles Label21.Click

    End Sub

    ''' <summary>
    ''' Clearing the selection after every change keeps the grid display-only, with no highlighted
    ''' cell.
    ''' </summary>
    Private Sub grdChannel_SelectionChanged(sender As Object, e As EventArgs) Handles grdChannel.SelectionChanged
        grdChannel.ClearSelection()
    End Sub

    ''' <summary>
    ''' For the One_Core input total, the grid height is fitted to the space above TableLayoutPanel2
    ''' whenever the form height changes. Other totals keep the layout set by LoadChannel.
    ''' </summary>
    Private Sub frmPresetMemoryEdit_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Dim DisplayHeight As Integer

        If LoadFlag <> SubFormLoadFlag.Loaded Then Exit Sub

        If gInputChannelMax = CH_TOTAL.One_Core Then
            With grdChannel
                If RecentHeight = Me.Height Then Exit Sub
                RecentHeight = Me.Height
                ' The grid height is zeroed before the available space is measured from its top to
                ' TableLayoutPanel2's top margin.
                .Height = 0
                DisplayHeight = (TableLayoutPanel2.Location.Y + TableLayoutPanel2.Margin.Top) - .Location.Y
                ' Looks for the first row count whose height reaches the space, then keeps one row
                ' fewer and adds scrollbar width. For example, header 25, rows 22 and space 120:
                ' five rows need 137, so the height becomes 25 + 88 + 2 = 115, which shows four
                ' rows.
                For i = 1 To gOutputChannelMax / gRowMax
                    If .ColumnHeadersHeight + ((.Rows(0).Height * i) + 2) >= DisplayHeight Then
                        .Height = .ColumnHeadersHeight + ((.Rows(0).Height * (i - 1)) + 2)
                        .Width = .Columns(TableColumn.IN).Width + .Columns(TableColumn.VIDEO).Width + .Columns(TableColumn.AUDIO).Width + _
                                .Columns(TableColumn.IN + TableColumn.COLUMN_NUMBER).Width + .Columns(TableColumn.VIDEO + TableColumn.COLUMN_NUMBER).Width + .Columns(TableColumn.AUDIO + TableColumn.COLUMN_NUMBER).Width + _
                                System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
                        Exit Sub
                    End If
                Next
                ' When every row fits, the full height is used, and the width leaves out the
                ' scrollbar.
                .Height = .ColumnHeadersHeight + ((.Rows(0).Height * (gOutputChannelMax / gRowMax)) + 2)
                .Width = .Columns(TableColumn.IN).Width + .Columns(TableColumn.VIDEO).Width + .Columns(TableColumn.AUDIO).Width + _
                        .Columns(TableColumn.IN + TableColumn.COLUMN_NUMBER).Width + .Columns(TableColumn.VIDEO + TableColumn.COLUMN_NUMBER).Width + .Columns(TableColumn.AUDIO + TableColumn.COLUMN_NUMBER).Width
            End With
        End If

    End Sub

    ''' <summary>
    ''' Returns the number of grid rows for the output total. The One_Core total gives 32 rows, 8
    ''' and 12 outputs give one row per output in a single group, and 16 or 32 outputs give 16 rows.
    ''' </summary>
    Private Function GetNumberOfRowDataGridViewOfChannel() As Integer
        Select Case gOutputChannelMax
            Case CH_TOTAL.One_Core
                Return 32
            Case CH_TOTAL.Eight, CH_TOTAL.TWELVE
                Return gOutputChannelMax
            Case CH_TOTAL.SIXTEEN, CH_TOTAL.THIRTYTWO
                Return 16
        End Select
    End Function

    ''' <summary>
    ''' Display flags for user buttons sit at a base index plus the zero-based button index. DALSAVEL2
    ''' series uses its own block.
    ''' </summary>
    Private Function GetUserButtonDisplay(i As Integer) As Boolean
        If IsDALSAVEL2Series() Then
            Return stCheck(CheckItems.ShowUserButtonInDALSAVEL0606SX + i)
        Else
            Return stCheck(CheckItems.ShowUserButtonInDALSAVEL0606S + i)
        End If
    End Function
    ''' <summary>
    ''' Each button has a block of stName entries, spaced by the series' delimiter. The upper name
    ''' is the block's first entry and the lower name the next one. For example, button 2 reads
    ''' index base + 2 * delimiter.
    ''' </summary>
    Private Function GetUserButtonNameUpper(i As Integer) As String
        If IsDALSAVEL2Series() Then
            Return stName(NameItems.SelectModeNameInDALSAVEL0606SX + (i * NameItems.UserButtonDelimiterInDALSAVEL0606SX))
        Else
            Return stName(NameItems.SelectModeNameInDALSAVEL0606S + (i * NameItems.UserButtonDelimiterInDALSAVEL0606S))
        End If
    End Function
    Private Function GetUserButtonNameLower(i As Integer) As String
        If IsDALSAVEL2Series() Then
            Return stName(NameItems.SelectModeNameInDALSAVEL0606SX + ((i * NameItems.UserButtonDelimiterInDALSAVEL0606SX) + 1))
        Else
            Return stName(NameItems.SelectModeNameInDALSAVEL0606S + ((i * NameItems.UserButtonDelimiterInDALSAVEL0606S) + 1))
        End If
    End Function
    ''' <summary>
    ''' The setters write the same slots the getters read, so a value saved by SaveMe reappears on
    ''' the next load.
    ''' </summary>
    Private Sub SetUserButtonDisplay(i As Integer, isChecked As Boolean)
        If IsDALSAVEL2Series() Then
            stCheck(CheckItems.ShowUserButtonInDALSAVEL0606SX + i) = isChecked
        Else
            stCheck(CheckItems.ShowUserButtonInDALSAVEL0606S + i) = isChecked
        End If
    End Sub
    Private Sub SetUserButtonNameUpper(i As Integer, name As String)
        If IsDALSAVEL2Series() Then
            stName(NameItems.SelectModeNameInDALSAVEL0606SX + (i * NameItems.UserButtonDelimiterInDALSAVEL0606SX)) = name
        Else
            stName(NameItems.SelectModeNameInDALSAVEL0606S + (i * NameItems.UserButtonDelimiterInDALSAVEL0606S)) = name
        End If
    End Sub
    Private Sub SetUserButtonNameLower(i As Integer, name As String)
        If IsDALSAVEL2Series() Then
            stName(NameItems.SelectModeNameInDALSAVEL0606SX + ((i * NameItems.UserButtonDelimiterInDALSAVEL0606SX) + 1)) = name
        Else
            stName(NameItems.SelectModeNameInDALSAVEL0606S + ((i * NameItems.UserButtonDelimiterInDALSAVEL0606S) + 1)) = name
        End If
    End Sub

End Class

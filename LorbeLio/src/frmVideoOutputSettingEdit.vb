''' <summary>
''' Edits the output settings of one video output channel, gChannelNo, over a device link that mOpen
''' opens and mClose closes. On Load the combo item lists are built, and LoadMe sends a series of
''' query commands chosen by machine name, series, firmware checks and the board type in the
''' channel's four-channel slot. If LoadMe succeeds, DisplayMe copies gOutput and gOutputTiming into
''' the controls and disables any control whose stored value is -2. LoadFlag stays 0 until loading
''' is done, so change handlers begin calling mSetDiffFlag only afterwards. Apply and OK run SaveMe,
''' which sends one set command per applicable control and needs each reply to contain the command
''' it sent, while gTaskFlag(TASK_OUTPUT_EDIT) is raised on Load and cleared when the form is
''' disposed.
''' </summary>
Public Class frmVideoOutputSettingEdit

    ''' <summary>
    ''' LoadFlag is 0 while Load fills the controls and 2 afterwards. Every change handler and
    ''' button handler exits unless it is 2, so values set by DisplayMe do not mark the form as
    ''' changed, and the buttons do nothing mid-load.
    ''' </summary>
    Private LoadFlag As Integer
    Private previousValue As String
    ''' <summary>
    ''' Passed with btnApply to mSetDiffFlag and mClearDiffFlag; btnFOK reads it to choose between
    ''' closing at once and asking whether to save.
    ''' </summary>
    Private DiffFlag As Boolean


    ''' <summary>
    ''' Rebuilt by InitDisplayAndValuePairHDCPListInDALSAVEL2 on each InitcmbHDCP call and bound to
    ''' cmbHDCP as its data source, so the HDCP combo's SelectedValue is the Integer of the chosen
    ''' pair rather than its index.
    ''' </summary>
    Private Property DisplayAndValuePairHDCPList As List(Of KeyValuePair(Of String, Integer))

    ''' <summary>
    ''' Makes Enter behave like Tab inside the form: Enter moves focus to the next control and
    ''' Shift+Enter to the previous one, while Enter with Ctrl or Alt and all other keys get the
    ''' default handling. When a Button is the active control the default handling runs first, so
    ''' Enter still presses the button.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Dim control As Control = Me.ActiveControl
        Try

            If control Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールはありません。")
            Else
                'コントロールの名前を表示する
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", control.Name)

                If (control.[GetType]() Is GetType(Button)) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            End If
            ' keyData And Keys.KeyCode strips the modifier bits, so Shift+Enter still matches; the
            ' second test rejects any combination carrying Ctrl or Alt. ProcessTabKey(True) moves
            ' forward, so Shift turns the argument into False.
            If (keyData And Keys.KeyCode) = Keys.[Return] AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = 0) Then
                ProcessTabKey(If(((keyData And Keys.Shift) = Keys.Shift), False, True))
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sends the read commands for the current configuration over one open link and returns True
    ''' only if each returned string contains the command text it sent. The first reply without it
    ''' closes the link and returns False at once, so the remaining queries are not sent and Load
    ''' skips DisplayMe.
    ''' </summary>
    Private Function LoadMe() As Boolean

        Dim sndMsg As String
        Dim i As Integer

        LoadMe = False

        If mOpen() = False Then Exit Function


        ' InStr matches anywhere in the machine name. The equalizer is not queried on DALSAVEL-12UHD or
        ' DALSAVEL-32UHD, and DisplayMe hides it on those models.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
            sndMsg = "@GEQ"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If
        End If

        ' @GDM is sent on every model and series; like the others, a reply without the command
        ' text aborts the load.
        sndMsg = "@GDM"
        If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
            Call mClose()
            Exit Function
        End If

        ' On DALSAVEL2 with a MULTI_4K_OUT_BOARD in this slot, the HDMI and hot-plug-mask queries are
        ' skipped. IfNeededInvalidControl disables the matching controls in that same case.
        If (IsDALSAVEL2Series() And gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.MULTI_4K_OUT_BOARD) = False Then
            sndMsg = "@GHM"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If

            sndMsg = "@GMK"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If
        End If

        ' @GDO is sent only outside the DALSAVEL2 series, the same condition under which SaveMe
        ' sends @SDO.
        If Not IsDALSAVEL2Series() Then
            sndMsg = "@GDO"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If
        End If


        ' On DALSAVEL2 more queries follow, most gated by a firmware check; the per-channel ones
        ' loop from 1 to gOutputChannelMax, not only over gChannelNo.
        If IsDALSAVEL2Series() Then
            sndMsg = "@GAM"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If

            sndMsg = "@GLO"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If

            If IsAudioBoardFarmVersion() Then
                ' Each channel gets its own query with its number appended: with gOutputChannelMax
                ' of 4 the commands are "@GAS,1" through "@GAS,4", and a bad reply for any one of
                ' them ends the load.
                For i = 1 To gOutputChannelMax
                    sndMsg = "@GAS," & CStr(i)
                    If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                        Call mClose()
                        Exit Function
                    End If
                Next i
            End If

            If IsNoSignalCommandFirmVersion() Then
                For i = 1 To gOutputChannelMax
                    sndMsg = "@GUY," & CStr(i)
                    If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                        Call mClose()
                        Exit Function
                    End If
                Next i
            End If

            ' Runs after the whole @GUY loop has finished, under the same firmware check, so every
            ' @GUY query precedes every @GBO query.
            If IsNoSignalCommandFirmVersion() Then
                For i = 1 To gOutputChannelMax
                    sndMsg = "@GBO," & CStr(i)
                    If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                        Call mClose()
                        Exit Function
                    End If
                Next i
            End If

            ' These three queries depend only on Is12GSDIFirmVersion, whatever board this channel
            ' has; DisplayMe additionally requires Is12GSDIBoardChannel before it uses SDI values.
            If Is12GSDIFirmVersion() Then
                sndMsg = "@GDF"
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If

                sndMsg = "@GOG"
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If

                sndMsg = "@GGO"
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If
            End If

        End If


        ' Same model test as the query near the top; DisplayMe calls SetCmbDeepColor under exactly
        ' this condition.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
            sndMsg = "@GDC"
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                Call mClose()
                Exit Function
            End If

        End If

        ' The link is closed before returning True, so DisplayMe works only from stored values and
        ' sends nothing.
        Call mClose()

        LoadMe = True

    End Function

    ''' <summary>
    ''' Copies the stored settings of this channel, taken from gOutput.OutputPort(gChannelNo - 1)
    ''' and gOutputTiming(gChannelNo - 1), into the controls and decides which controls are shown or
    ''' enabled. A stored value of -2 disables the control and leaves its selection untouched, and
    ''' SaveMe checks Enabled before sending many of these settings. It ends with
    ''' IfNeededInvalidControl, which can override the Enabled states set here.
    ''' </summary>
    Private Sub DisplayMe()


        ' The two UHD models and DALSAVEL2 hide the equalizer; other machines keep it and hide the
        ' fade and HDCP controls instead.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or IsDALSAVEL2Series() Then
            Label20.Visible = False
            cmbEqualizer.Enabled = False
            cmbEqualizer.Visible = False
        Else
            If gOutput.OutputPort(gChannelNo - 1).Equalizer = -2 Then
                cmbEqualizer.Enabled = False
            Else
                ' The stored number is used directly as the combo index.
                cmbEqualizer.SelectedIndex = gOutput.OutputPort(gChannelNo - 1).Equalizer
            End If
            lblFadeOutIn.Visible = False
            cmbFadeOutIn.Visible = False
            lblHDCP.Visible = False
            cmbHDCP.Visible = False
        End If

        ' cmbOutputMode and cmbHDMI were filled in Load before this runs, so InitcmbOutputMode and
        ' InitcmbHDMI decide how many indexes these stored numbers can select.
        If gOutput.OutputPort(gChannelNo - 1).OutputMode = -2 Then
            cmbOutputMode.Enabled = False
        Else
            cmbOutputMode.SelectedIndex = gOutput.OutputPort(gChannelNo - 1).OutputMode
        End If

        If gOutput.OutputPort(gChannelNo - 1).OutputHDMIMode = -2 Then
            cmbHDMI.Enabled = False
        Else
            cmbHDMI.SelectedIndex = gOutput.OutputPort(gChannelNo - 1).OutputHDMIMode
        End If

        ' A stored 1 selects Off and disables the count; any other value except -2 selects On and
        ' becomes the count. Example: 5 gives On with numCount at 5, and SaveMe reverses this by
        ' sending 1 for Off or the count for On.
        Select Case gOutput.OutputPort(gChannelNo - 1).OutputHotPulgMask
            Case -2
                grpHPM.Enabled = False
            Case 1
                optOff.Checked = True
                numCount.Enabled = False
            Case Else
                optOn.Checked = True
                numCount.Enabled = True
                numCount.Value = gOutput.OutputPort(gChannelNo - 1).OutputHotPulgMask
        End Select

        ' On DALSAVEL2 cmbAudioDigitalOut stays disabled whatever the stored value.
        If gOutput.OutputPort(gChannelNo - 1).AudioDigitalOutput = -2 Or IsDALSAVEL2Series() Then
            cmbAudioDigitalOut.Enabled = False
        Else
            cmbAudioDigitalOut.SelectedIndex = gOutput.OutputPort(gChannelNo - 1).AudioDigitalOutput
        End If

        If IsDALSAVEL2Series() Then
            DalsaVel2SeriesOutputAudioPanel1.Enabled = True
            DalsaVel2SeriesOutputAudioPanel1.OutputMute = gOutput.OutputPort(gChannelNo - 1).Mute

            ' InitcmbHDCP binds the list before SelectedValue is assigned below, so the stored
            ' mode is looked up by value; the SelectedIndexChanged raised meanwhile is ignored
            ' because LoadFlag is still 0.
            Call InitcmbHDCP()
            ' Lip sync, fade and HDCP are filled only for scan converter channels; other channels
            ' get the fade and HDCP combos disabled, and SaveMe sends these three commands only
            ' for scan converter channels as well.
            If IsScanConverterBoardChannel(gChannelNo) Then
                DalsaVel2SeriesOutputAudioPanel1.LipSync = gOutput.OutputPort(gChannelNo - 1).LipSync
                cmbFadeOutIn.SelectedIndex = gOutputTiming(gChannelNo - 1).FadeOutIn
                cmbHDCP.SelectedValue = gOutputTiming(gChannelNo - 1).HDCPmode
            Else
                cmbFadeOutIn.Enabled = False
                cmbHDCP.Enabled = False
            End If

            If IsAudioBoardFarmVersion() Then
                DalsaVel2SeriesOutputAudioPanel1.EmbeddedAudio = gOutput.OutputPort(gChannelNo - 1).EmbeddedAudio
            End If

            ' A -2 SyncOutput disables the whole panel, while a -2 VideoOutput disables only that
            ' one setting through VideoOutputEnable(False).
            If IsNoSignalCommandFirmVersion() Then
                DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.Enabled = True

                If gOutput.OutputPort(gChannelNo - 1).SyncOutput <> -2 Then
                    DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.SyncOutput = gOutput.OutputPort(gChannelNo - 1).SyncOutput
                Else
                    DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.Enabled = False
                End If

                If gOutput.OutputPort(gChannelNo - 1).VideoOutput <> -2 Then
                    DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.VideoOutput = gOutput.OutputPort(gChannelNo - 1).VideoOutput
                Else
                    DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.VideoOutputEnable(False)
                End If
            Else
                DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.Enabled = False
            End If

            ' SDI settings need both the firmware check and a 12G SDI board on this channel;
            ' otherwise the whole panel is disabled, which also stops SaveMe from sending its SDI
            ' commands.
            If Is12GSDIFirmVersion() And Is12GSDIBoardChannel(gChannelNo) Then


                If gOutput.OutputPort(gChannelNo - 1).SDIFormatConvert <> -2 Then
                    OutputSDISettingsPanel1.SDIColorSpaceConv = gOutput.OutputPort(gChannelNo - 1).SDIFormatConvert
                Else
                    OutputSDISettingsPanel1.Enabled = False
                End If

                ' SDIOutputMode is read from the port at index (gChannelNo - 1) \ 4, not
                ' gChannelNo - 1; for channel 6 that is index 1.
                If gOutput.OutputPort((gChannelNo - 1) \ 4).SDIOutputMode <> -2 Then
                    OutputSDISettingsPanel1.SDIOutputMode = gOutput.OutputPort((gChannelNo - 1) \ 4).SDIOutputMode
                Else
                    OutputSDISettingsPanel1.Enabled = False
                End If

                OutputSDISettingsPanel1.SDIOutputAudioGroup = gOutput.OutputPort(gChannelNo - 1).SDIAudioGroup
            Else
                OutputSDISettingsPanel1.Enabled = False
            End If
        Else
            ' Outside DALSAVEL2 the audio panel and both DALSAVEL2 combos stay disabled, and
            ' SaveMe sends their commands only inside the DALSAVEL2 branch.
            DalsaVel2SeriesOutputAudioPanel1.Enabled = False
            cmbFadeOutIn.Enabled = False
            cmbHDCP.Enabled = False
        End If

        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            Label2.Visible = False
            CmbDeepColor.Enabled = False
            CmbDeepColor.Visible = False
        Else
            Call SetCmbDeepColor()
        End If

        ' Runs last so that its disabling of cmbHDMI and grpHPM holds over any Enabled state set
        ' above.
        Call IfNeededInvalidControl()

    End Sub

    ''' <summary>
    ''' Like the other change handlers, marks the form as changed only once LoadFlag is 2, so
    ''' programmatic selections during Load do not count.
    ''' </summary>
    Private Sub cmbEqualizer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    ''' <summary>
    ''' Apply saves without asking and leaves the form open; after a failed save the changed state
    ''' stays, because mClearDiffFlag runs only at the end of a successful SaveMe.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        If SaveMe() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Opens the link and sends one set command per applicable control, each carrying gChannelNo
    ''' and the control's value, in a fixed order. Each returned string must contain the command
    ''' text; the first that does not closes the link and returns False, and commands already sent
    ''' are not undone. Only after all succeed does it close the link, set
    ''' gSetFlag(TASK_OUTPUT_EDIT) and clear the changed state.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim sndMsg As String
        Dim itemp As Integer

        SaveMe = False

        If mOpen() = False Then Exit Function

        ' When the SDI output group is invalid, nothing is sent. The offending group is selected,
        ' the link is closed and False is returned.
        If (Is12GSDIFirmVersion() And gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.MULTI_12G_SDI_OUT_BOARD) AndAlso OutputSDISettingsPanel1.IsInvalidSDIOutputGroup Then
            MsgBox(My.Resources.STR160, MsgBoxStyle.Critical)
            OutputSDISettingsPanel1.SelectsInvalidSDIOutputGroup()
            mClose()
            Exit Function
        End If

        ' As written, the equalizer is sent only when the name contains "DALSAVEL-S16" and none of the
        ' other listed names, including "DALSAVEL-S16U".
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 _
             And InStr(stGIVMachineName, "DALSAVEL-S16U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S32") = 0 And InStr(stGIVMachineName, "DALSAVEL-S32U") = 0 _
             And InStr(stGIVMachineName, "DALSAVEL-S08") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S64") = 0 _
             And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
            If cmbEqualizer.Enabled = True Then
                ' The selected index is sent as the value, mirroring how DisplayMe turned the
                ' stored number into that index. Example: channel 3 with index 2 sends "@SEQ,3,2".
                sndMsg = "@SEQ," & CStr(gChannelNo) & "," & cmbEqualizer.SelectedIndex
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
            End If
        End If

        ' The Enabled checks skip settings that DisplayMe or IfNeededInvalidControl disabled,
        ' including those stored as -2.
        If cmbOutputMode.Enabled = True Then
            sndMsg = "@SDM," & CStr(gChannelNo) & "," & cmbOutputMode.SelectedIndex
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
        End If


        If cmbHDMI.Enabled = True Then
            sndMsg = "@SHM," & CStr(gChannelNo) & "," & cmbHDMI.SelectedIndex
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
        End If


        If grpHPM.Enabled = True Then
            If optOff.Checked = True Then
                itemp = 1
            Else
                ' numCount.Value is a Decimal; assigning it to the Integer itemp converts it
                ' implicitly, so the count is sent as a whole number.
                itemp = numCount.Value
            End If
            sndMsg = "@SMK," & CStr(gChannelNo) & "," & CStr(itemp)
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
        End If

        If IsDALSAVEL2Series() = False Then
            If cmbAudioDigitalOut.Enabled = True Then
                sndMsg = "@SDO," & CStr(gChannelNo) & "," & cmbAudioDigitalOut.SelectedIndex
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
            End If
        End If


        ' CmbDeepColor is left disabled by SetCmbDeepColor for a negative stored value and for
        ' multi and optical fiber boards, so no @SDC is sent then.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
            If CmbDeepColor.Enabled = True Then
                sndMsg = "@SDC," & CStr(gChannelNo) & "," & CmbDeepColor.SelectedIndex

                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
            End If
        End If


        If IsDALSAVEL2Series() Then

            ' Mute is always sent on DALSAVEL2, with no Enabled check.
            sndMsg = "@SAM," & CStr(gChannelNo) & "," & DalsaVel2SeriesOutputAudioPanel1.OutputMute
            If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function

            If IsScanConverterBoardChannel(gChannelNo) Then

                sndMsg = "@SFA," & CStr(gChannelNo) & "," & cmbFadeOutIn.SelectedIndex
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function


                ' cmbHDCP is bound to the HDCP pairs, so SelectedValue is the pair's Integer.
                ' Example: on a board without the first pair, channel 5 with the first item
                ' selected sends "@SEN,5,1", not index 0.
                sndMsg = "@SEN," & CStr(gChannelNo) & "," & DirectCast(cmbHDCP.SelectedValue, Integer)
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function

                sndMsg = "@SLO," & CStr(gChannelNo) & "," & CStr(DalsaVel2SeriesOutputAudioPanel1.LipSync)
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
            End If

            If IsAudioBoardFarmVersion() Then
                sndMsg = "@SAS," & CStr(gChannelNo) & "," & DalsaVel2SeriesOutputAudioPanel1.EmbeddedAudio
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
            End If


            If IsNoSignalCommandFirmVersion() Then
                ' @SUY is sent whenever the firmware check holds, without looking at whether
                ' DisplayMe disabled the panel.
                sndMsg = "@SUY," & CStr(gChannelNo) & "," & DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.SyncOutput
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function

                ' @SBO goes only to a scan converter channel that is not on a multi board.
                If Not IsMultiBoardChannel(gChannelNo) And IsScanConverterBoardChannelInDALSAVEL2Series(gChannelNo) Then
                    sndMsg = "@SBO," & CStr(gChannelNo) & "," & DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.VideoOutput
                    If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then mClose() : Exit Function
                End If
            End If


            ' Also requires the SDI panel to be enabled, so a -2 value or a non-12G-SDI channel
            ' seen by DisplayMe suppresses all three SDI commands.
            If Is12GSDIFirmVersion() And gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.MULTI_12G_SDI_OUT_BOARD AndAlso OutputSDISettingsPanel1.Enabled Then
                sndMsg = "@SDF," & CStr(gChannelNo) & "," & OutputSDISettingsPanel1.SDIColorSpaceConv

                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If

                ' @SOG addresses the four-channel group rather than the channel: for gChannelNo 6,
                ' Fix((6 - 1) / 4) + 1 = Fix(1.25) + 1 = 2.
                sndMsg = "@SOG," & CStr(Fix((gChannelNo - 1) / 4) + 1) & "," & OutputSDISettingsPanel1.SDIOutputMode
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If

                ' The audio group goes out as two comma-separated values, primary first, then
                ' secondary.
                sndMsg = "@SGO," & CStr(gChannelNo) & "," & OutputSDISettingsPanel1.SDIOutputAudioGroup.PrimaryAudio & "," & OutputSDISettingsPanel1.SDIOutputAudioGroup.SecoundaryAudio
                If InStr(mSendMessage(sndMsg, True, 3000), sndMsg) = 0 Then
                    Call mClose()
                    Exit Function
                End If
            End If
        End If


        Call mClose()

        ' Set only after every command has succeeded; Load resets it to False.
        gSetFlag(TASK_OUTPUT_EDIT) = True

        Call mClearDiffFlag(DiffFlag, btnApply)

        SaveMe = True

    End Function

    ''' <summary>
    ''' With no changes OK simply closes. Otherwise it asks first: Cancel leaves the form open as it
    ''' is, and a confirmed save closes the form only if SaveMe succeeds, while a failure shows an
    ''' error and keeps it open.
    ''' </summary>
    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click

        If LoadFlag <> 2 Then Exit Sub

        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = vbCancel Then Exit Sub
        Else
            Call Me.Close()
            Exit Sub
        End If

        If SaveMe() = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Call Me.Close()
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        If LoadFlag <> 2 Then Exit Sub

        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Pairs with gTaskFlag(TASK_OUTPUT_EDIT) = True in Load.
    ''' </summary>
    Private Sub frmVideoOutputEdit_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Runs on disposal, however the form was closed.
        gTaskFlag(TASK_OUTPUT_EDIT) = False
    End Sub
    
    ''' <summary>
    ''' Selects all text in the active control's child at index 1, cast to TextBox; any failure,
    ''' such as a control without that child or with a child of another type, is swallowed by the
    ''' empty Catch.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        'UPDOWN，TEXT入力文字列選択した背景色をデフォルト色で表示する為
        Try
            If LoadFlag <> 2 Then Exit Sub
            Dim childTextbox As TextBox = CType(Me.ActiveControl.Controls(1), TextBox)
            childTextbox.SelectAll()
        Catch ex As Exception

        End Try
            

    End Sub
    ''' <summary>
    ''' Items for cmbHDMI and cmbOutputMode are built before LoadMe so that DisplayMe can select
    ''' stored indexes in them. If LoadMe fails, DisplayMe is skipped and the controls keep their
    ''' designer state, but LoadFlag still reaches 2.
    ''' </summary>
    Private Sub frmVideoOutputEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadFlag = 0

        Me.Text = My.Resources.STR_OUT & " " & gChannelNo
        gTaskFlag(TASK_OUTPUT_EDIT) = True
        ' Reset so that it turns True only after a successful save while this form is open.
        gSetFlag(TASK_OUTPUT_EDIT) = False

        Call InitcmbHDMI()
        Call InitcmbOutputMode()

        If LoadMe() = True Then
            Call DisplayMe()
        End If

        ' Clears any changed state, so the form starts unchanged even though DisplayMe set many
        ' control values.
        Call mClearDiffFlag(DiffFlag, btnApply)

        LoadFlag = 2

    End Sub

    Private Sub cmbOutputMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMode.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    Private Sub cmbHDMI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDMI.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numCount_Enter(sender As Object, e As EventArgs) Handles numCount.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Typing in numCount marks the form changed on the key press, before the value itself changes.
    ''' </summary>
    Private Sub numCount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numCount.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numCount_LostFocus(sender As Object, e As EventArgs) Handles numCount.LostFocus
        ' Has no LoadFlag check, so it runs even during loading.
        Call mNumericUpDownLostFocus(numCount)
    End Sub

    Private Sub numCount_ValueChanged(sender As Object, e As EventArgs) Handles numCount.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optOn_CheckedChanged(sender As Object, e As EventArgs) Handles optOn.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Switching to On enables numCount and Off disables it; during loading these handlers exit
        ' early, so DisplayMe sets the same Enabled states itself.
        numCount.Enabled = True
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optOff_CheckedChanged(sender As Object, e As EventArgs) Handles optOff.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numCount.Enabled = False
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbAudioDigitalOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAudioDigitalOut.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub CmbDeepColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDeepColor.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' A negative stored DeepColor disables the combo and leaves it empty. Otherwise the item list
    ''' depends on the board in this channel's slot: three depths for SDI, DVI and unlisted boards,
    ''' two for the listed HDMI boards, and a single 24bit entry for multi and optical fiber boards.
    ''' The stored value then becomes the index; example: an SDI board with DeepColor 1 shows
    ''' "30bit".
    ''' </summary>
    Private Sub SetCmbDeepColor()
        Dim i As Integer
        i = gOutput.OutputPort(gChannelNo - 1).DeepColor

        CmbDeepColor.Items.Clear()

        If i >= 0 Then
            CmbDeepColor.Enabled = True
            CmbDeepColor.Items.Add("24bit")
            CmbDeepColor.Items.Add("30bit")
            CmbDeepColor.Items.Add("36bit")

            Select Case gStatus.OutWearing((gChannelNo - 1) \ 4)

                Case ModuleType.SDI_OUT_BOARD, ModuleType.DVI_OUT_BOARD
                    CmbDeepColor.Items.Clear()
                    CmbDeepColor.Items.Add("24bit")
                    CmbDeepColor.Items.Add("30bit")
                    CmbDeepColor.Items.Add("36bit")
                Case ModuleType.HDMI_OUT_BOARD, ModuleType.HDMI_2_OUT_BOARD, ModuleType.HDMI_4K60_OUT_BOARD, ModuleType.HDMI_4K60_IN_HDCP2_OUT_BOARD, ModuleType.HDMI_2_4K60_OUT_BOARD
                    CmbDeepColor.Items.Clear()
                    CmbDeepColor.Items.Add("24bit")
                    CmbDeepColor.Items.Add("30bit")
                Case ModuleType.MULTI_OUT_BOARD, ModuleType.OPTICALFIBER_OUT_BOARD
                    CmbDeepColor.Items.Clear()
                    CmbDeepColor.Items.Add("24bit")
                    CmbDeepColor.SelectedIndex = 0
                    CmbDeepColor.Enabled = False
                    ' Exit Sub skips the final SelectedIndex assignment, so on these boards the
                    ' stored value is not applied and 24bit stays selected and disabled.
                    Exit Sub
            End Select

            CmbDeepColor.SelectedIndex = i
        Else
            CmbDeepColor.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The two UHD models and DALSAVEL2 4K60 boards get five HDMI mode entries and other
    ''' configurations get three, so stored indexes 3 and 4 exist only in the five-entry list.
    ''' </summary>
    Private Sub InitcmbHDMI()
        cmbHDMI.Items.Clear()

        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            cmbHDMI.Items.Add(My.Resources.STR_OFF_HDMI)
            cmbHDMI.Items.Add(My.Resources.STR_ERROR_NO_SCDC)
            cmbHDMI.Items.Add(My.Resources.STR_ALWAYS_NO_SCDC)
            cmbHDMI.Items.Add(My.Resources.STR_ERROR_SCDC)
            cmbHDMI.Items.Add(My.Resources.STR_ALWAYS_SCDC)
        Else
            If IsDALSAVEL2Series4K60Board() = True Then
                cmbHDMI.Items.Add(My.Resources.STR_OFF_HDMI)
                cmbHDMI.Items.Add(My.Resources.STR_ERROR_NO_SCDC)
                cmbHDMI.Items.Add(My.Resources.STR_ALWAYS_NO_SCDC)
                cmbHDMI.Items.Add(My.Resources.STR_ERROR_SCDC)
                cmbHDMI.Items.Add(My.Resources.STR_ALWAYS_SCDC)
            Else
                cmbHDMI.Items.Add(My.Resources.STR_OFF_HDMI)
                cmbHDMI.Items.Add(My.Resources.STR_ERROR)
                cmbHDMI.Items.Add(My.Resources.STR_ALWAYS)
            End If
        End If
    End Sub

    ''' <summary>
    ''' STR_HDMI420 is appended as index 5 when a UHD model name or an DALSAVEL2 4K60 board is detected.
    ''' </summary>
    Private Sub InitcmbOutputMode()

        cmbOutputMode.Items.Clear()
        cmbOutputMode.Items.Add(My.Resources.STR_AUTO)
        cmbOutputMode.Items.Add(My.Resources.STR_DVI)
        cmbOutputMode.Items.Add(My.Resources.STR_HDMI444)
        cmbOutputMode.Items.Add(My.Resources.STR_HDMI422)
        cmbOutputMode.Items.Add(My.Resources.STR_HDMIRGB)

        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            cmbOutputMode.Items.Add(My.Resources.STR_HDMI420)
        End If
        If IsDALSAVEL2Series4K60Board() = True Then
            cmbOutputMode.Items.Add(My.Resources.STR_HDMI420)
        End If

    End Sub
 
    Private Sub CmbFadeOutIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFadeOutIn.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub CmbHDCP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The DALSAVEL2 audio panel and the two settings panels raise their own change events, handled
    ''' the same way as the combos.
    ''' </summary>
    Private Sub DalsaVel2SeriesOutputAudioPanel1_OutputMuteChanged(sender As Object, e As EventArgs) Handles DalsaVel2SeriesOutputAudioPanel1.OutputMuteChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub DalsaVel2SeriesOutputAudioPanel1_LipSyncChanged(sender As Object, e As EventArgs) Handles DalsaVel2SeriesOutputAudioPanel1.LipSyncChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub DalsaVel2SeriesOutputAudioPanel1_EmbeddedAudioChanged(sender As Object, e As EventArgs) Handles DalsaVel2SeriesOutputAudioPanel1.EmbeddedAudioChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub DalsaVel2SeriesV300AddOutputSettingsMenuPanel1_ValueChanged(sender As Object, e As EventArgs) Handles DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub OutputSDISettingsPanel1_ValueChanged(sender As Object, e As EventArgs) Handles OutputSDISettingsPanel1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' True only on DALSAVEL2 with one of these five HDMI 4K60 board types in this channel's slot.
    ''' </summary>
    Private Function IsDALSAVEL2Series4K60Board() As Boolean
        ' The slot index (gChannelNo - 1) \ 4 puts channels four to a slot: channels 1 to 4 use
        ' slot 0 and channel 5 uses slot 1. AndAlso skips the board lookups when the machine is
        ' not DALSAVEL2.
        If IsDALSAVEL2Series() = True AndAlso (gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.HDMI_4K60_SDI_OUT_BOARD Or gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.HDMI_4K60_IN_OUT_BOARD Or gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.HDMI_4K60_OUT_BOARD Or gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.HDMI_4K60_IN_HDCP2_OUT_BOARD Or gStatus.OutWearing((gChannelNo - 1) \ 4) = ModuleType.HDMI_2_4K60_OUT_BOARD) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub ChangeEnabledTpControls()
        If IsScanConverterBoardChannel(gChannelNo) Then
            DalsaVel2SeriesOutputAudioPanel1.LipSync = gOutput.OutputPort(gChannelNo - 1).LipSync
            cmbFadeOutIn.SelectedIndex = gOutputTiming(gChannelNo - 1).FadeOutIn
            cmbHDCP.SelectedIndex = gOutputTiming(gChannelNo - 1).HDCPmode - 1
        End If
    End Sub

    ''' <summary>
    ''' Without DALSAVEL2 nothing is bound, and the combo keeps its designer items. Binding DataSource
    ''' can raise SelectedIndexChanged, which the LoadFlag guard ignores.
    ''' </summary>
    Private Sub InitcmbHDCP()
        If IsDALSAVEL2Series() = False Then Exit Sub
        Call InitDisplayAndValuePairHDCPListInDALSAVEL2()
        Dim _DisplayAndValuePairHDCPList As List(Of KeyValuePair(Of String, Integer)) = DisplayAndValuePairHDCPList


        ' DisplayMember and ValueMember name KeyValuePair's Key and Value properties, so the combo
        ' shows the resource string and returns the Integer.
        cmbHDCP.DataSource = _DisplayAndValuePairHDCPList
        cmbHDCP.DisplayMember = "Key"
        cmbHDCP.ValueMember = "Value"


    End Sub

    ''' <summary>
    ''' Builds a fresh list on each call. Value 0 is offered only on the three listed HDMI 4K60
    ''' boards, while values 1, 2 and 3 follow on every board, so an item's index equals its value
    ''' only when the 0 entry is present; without it, value 3 sits at index 2.
    ''' </summary>
    Private Sub InitDisplayAndValuePairHDCPListInDALSAVEL2()
        DisplayAndValuePairHDCPList = New List(Of KeyValuePair(Of String, Integer))

        Dim ch = gChannelNo - 1
        If (gStatus.OutWearing(ch \ 4) = ModuleType.HDMI_4K60_OUT_BOARD Or gStatus.OutWearing(ch \ 4) = ModuleType.HDMI_4K60_IN_HDCP2_OUT_BOARD Or gStatus.OutWearing(ch \ 4) = ModuleType.HDMI_2_4K60_OUT_BOARD) Then
            DisplayAndValuePairHDCPList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_HDCP2_2, 0))
        End If

        DisplayAndValuePairHDCPList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_HDCP1_4, 1))
        DisplayAndValuePairHDCPList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR176, 2))
        DisplayAndValuePairHDCPList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_HDCPDisable, 3))

    End Sub
    ''' <summary>
    ''' On DALSAVEL2 multi 4K boards, disables the HDMI and hot-plug-mask controls, whose values LoadMe
    ''' did not query.
    ''' </summary>
    Private Sub IfNeededInvalidControl()
        Dim ch = gChannelNo - 1

        If IsDALSAVEL2Series() And gStatus.OutWearing(ch \ 4) = ModuleType.MULTI_4K_OUT_BOARD Then
            cmbHDMI.Enabled = False
            grpHPM.Enabled = False
        End If
    End Sub
End Class

' Partial form code that shows or hides the main panel's menu items and toolbar buttons, and
' handles the menu clicks that open settings dialogs. DisplayMenuBar reads stCheck flags, the
' model name in stGIVMachineName, version checks and gStatus, then sets child items before the
' group items that depend on them. Each click handler checks the shared guards
' gStatus.FrontPowerKey, gTimeOutFlag and gSendFlag. Outside demo mode it then reads device state
' with a Load function, closes communication and the LED view, shows a modal dialog, and reopens
' both. The Load functions send query commands with a 3000 ms timeout and report progress on the
' status strip, and three small handlers set gSwitchingMode and redraw.
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form
    '******************************************
    Private Sub DisplayMenuBar()
        ' One Try covers every step, so an exception partway keeps the visibility already set,
        ' leaves later items unchanged and is only written to the console.
        Try
            '基本設定(&T)
            Me.基本設定CToolStripMenuItem1.Visible = stCheck(DISPLAY_CONNECT)
            ' Each feature sets a menu item and its toolbar button from the same flag, so the menu
            ' and toolbar stay in step.
            Me.ToolStripTConnect.Visible = stCheck(DISPLAY_CONNECT)
            'ビデオ入力設定
            Me.ToolStripMenuItemVideoInputSetting.Visible = stCheck(DISPLAY_INPUT)
            Me.ToolStripMenuTVideoInputSetting.Visible = stCheck(DISPLAY_INPUT)

            ' The timing items have their own flag, separate from the input setting flag.
            Me.ToolStripMenuItemVideoInputTiming.Visible = stCheck(DISPLAY_INPUT_TIMING)
            Me.ToolStripButtonVideoInputTiming.Visible = stCheck(DISPLAY_INPUT_TIMING)

            ' The parent input menu stays visible if either child flag is set. For example,
            ' DISPLAY_INPUT False and DISPLAY_INPUT_TIMING True shows the parent with only the
            ' timing items.
            If stCheck(DISPLAY_INPUT) Or stCheck(DISPLAY_INPUT_TIMING) Then
                Me.ToolStripMenuVideoInput.Visible = True
            Else
                Me.ToolStripMenuVideoInput.Visible = False
            End If
            'ビデオ出力設定
            Me.ToolStripMenuItemVideoOutputSetting.Visible = stCheck(DISPLAY_OUTPUT)
            Me.ToolStripTVideoOutputSetting.Visible = stCheck(DISPLAY_OUTPUT)

            Me.ToolStripMenuItemVideoOutputTiming.Visible = stCheck(DISPLAY_OUTPUT_TIMING)
            Me.ToolStripButtonVideoOutputTiming.Visible = stCheck(DISPLAY_OUTPUT_TIMING)
            ' The output group stays shown if any of four flags is set, including bitmap and audio
            ' board flags whose own items may still be hidden below by model or version checks.
            If stCheck(DISPLAY_OUTPUT) Or stCheck(DISPLAY_OUTPUT_TIMING) Or stCheck(DISPLAY_BITMAP) Or stCheck(DISPLAY_AUDIO_BOARD_SETTINGS) Then
                Me.ToolStripVideoOutput.Visible = True
            Else
                Me.ToolStripVideoOutput.Visible = False
            End If
            ' For AudioBoardFarm
            If IsAudioBoardFarmVersion() Then
                Me.AudioBoardSettingsToolStripMenuItem.Visible = stCheck(DISPLAY_AUDIO_BOARD_SETTINGS)
                Me.ToolStripTAudioBoardSettings.Visible = stCheck(DISPLAY_AUDIO_BOARD_SETTINGS)

                ' Visible follows the flag, but Enabled needs gStatus.AudioWearing(0) to be
                ' positive, so a zero count leaves both items shown but greyed out.
                Me.AudioBoardSettingsToolStripMenuItem.Enabled = (gStatus.AudioWearing(0) > 0)
                Me.ToolStripTAudioBoardSettings.Enabled = (gStatus.AudioWearing(0) > 0)
            Else
                ' On other versions both audio board items are hidden whatever stCheck returns.
                Me.AudioBoardSettingsToolStripMenuItem.Visible = False
                Me.ToolStripTAudioBoardSettings.Visible = False
            End If

            ' VB Or and And do not short-circuit, so every stCheck and InStr here is evaluated.
            ' InStr matches substrings, so "DALSAVEL-S16" also matches any name containing "DALSAVEL-S16U".
            If stCheck(DISPLAY_BITMAP) And (InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0) Then
                ' Both the bitmap flag and a model match are needed. For example, a name
                ' containing "DALSAVEL-S32U" also contains "DALSAVEL-S32", so it matches.
                Me.BitmapSettingsToolStripMenuItem.Visible = True
                Me.ToolStripButtonBitmapSettings.Visible = True
            Else
                Me.BitmapSettingsToolStripMenuItem.Visible = False
                Me.ToolStripButtonBitmapSettings.Visible = False
            End If
            'ビデオEDID管理
            Me.ToolStripMenuVideoEDID.Visible = stCheck(DISPLAY_EDID)
            Me.ToolStripTVideoEdid.Visible = stCheck(DISPLAY_EDID)
            'チャンネル
            If Me.ToolStripVideoOutput.Visible = False And Me.ToolStripMenuVideoInput.Visible = False And stCheck(DISPLAY_EDID) = False Then
                ' This reads the Visible values set above, so it must run after the input and
                ' output steps. The channel group is hidden only when both groups are hidden and
                ' the EDID flag is off.
                Me.ToolStripChannel.Visible = False
            Else
                Me.ToolStripChannel.Visible = True
            End If
            'プリセットメモリー保存
            Me.ToolStripMenuSave.Visible = stCheck(DISPLAY_PRESETMEMORY_SAVE)
            ' The toolbar button's tooltip text is set just below, depending on the series.
            Me.ToolStripTSavePresetMemory.Visible = stCheck(DISPLAY_PRESETMEMORY_SAVE)
            'プリセットメモリー編集
            Me.ToolStripMenuEdit.Visible = stCheck(DISPLAY_PRESETMEMORY_EDIT)
            Me.ToolStripTEditPresetMemory.Visible = stCheck(DISPLAY_PRESETMEMORY_EDIT)
            If IsDALSAVEL2Series() Then
                Me.ToolStripTSavePresetMemory.ToolTipText = My.Resources.SaveCrossPointMemory
            Else
                Me.ToolStripTSavePresetMemory.ToolTipText = My.Resources.SavePresetMemory
            End If
            If stCheck(DISPLAY_ALLSETTINGS_SAVE) And IsDALSAVEL2Series() Then
                ' Saving all settings needs both the flag and a DALSAVEL2 series model; either one
                ' failing hides both items.
                Me.SaveAllSettingsToolStripMenuItem.Visible = True
                Me.ToolStripTAllSettings.Visible = True
            Else
                Me.SaveAllSettingsToolStripMenuItem.Visible = False
                Me.ToolStripTAllSettings.Visible = False
            End If

            If stCheck(DISPLAY_PRESETMEMORY_SAVE) = False And stCheck(DISPLAY_PRESETMEMORY_EDIT) = False And stCheck(DISPLAY_ALLSETTINGS_SAVE) = False Then
                ' The group is shown if any of the three flags is set. So on a model outside
                ' DALSAVEL2, DISPLAY_ALLSETTINGS_SAVE alone keeps the group visible even though
                ' its all-settings items are hidden.
                Me.ToolStripPresetMemory.Visible = False
            Else
                Me.ToolStripPresetMemory.Visible = True
            End If
            'キースイッチロック
            If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                ' "DALSAVEL-16" and "DALSAVEL-08" are plain substring tests and do not match
                ' "DALSAVEL-S16" or "DALSAVEL-S08", so the S models are listed separately.
                Me.ToolStripMenuFrontPowerKey.Visible = False
            Else
                Me.ToolStripMenuFrontPowerKey.Visible = True
            End If

            'ユニット設定
            Me.ToolStripMenuIP.Visible = stCheck(DISPLAY_IP)
            ' The key lock item follows only its flag; its click handler exits early if
            ' gStatus.FrontPowerKey is zero.
            Me.ToolStripMenuKey.Visible = stCheck(DISPLAY_KEYLOCK)
            ' This overrides the value set at the key-switch-lock step. For the listed models the
            ' item is always hidden; for other models stCheck(DISPLAY_FRONTPOWERKEY) decides.
            If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                Me.ToolStripMenuFrontPowerKey.Visible = False
            Else
                Me.ToolStripMenuFrontPowerKey.Visible = stCheck(DISPLAY_FRONTPOWERKEY)
            End If
            ' The status item depends only on DISPLAY_STATUS, with no model check.
            Me.ToolStripMenuStatus.Visible = stCheck(DISPLAY_STATUS)
            ' Only stCheck(DISPLAY_IP) and stCheck(DISPLAY_KEYLOCK) decide the group's visibility; items governed by DISPLAY_FRONTPOWERKEY
            ' and DISPLAY_STATUS do not keep it shown.
            If stCheck(DISPLAY_IP) = False And stCheck(DISPLAY_KEYLOCK) = False Then
                Me.ToolStripUnitSettings.Visible = False
            Else
                Me.ToolStripUnitSettings.Visible = True
            End If
            ' メンテナンス
            If ((stCheck(DISPLAY_FRONTPOWERKEY) = False Or InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0) And stCheck(DISPLAY_STATUS) = False) Then
                ' This mirrors the rules for the two items above. The group is hidden only when
                ' the front power key item cannot show (flag off or a listed model) and the status
                ' flag is off. For example, a listed model with DISPLAY_STATUS True keeps the
                ' group shown.
                Me.ToolStripmaintenance.Visible = False
            Else
                Me.ToolStripmaintenance.Visible = True
            End If
            'バックアップ
            Me.ToolStripBackup.Visible = stCheck(DISPLAY_BACKUP)
            Me.ToolStripRestore.Visible = stCheck(DISPLAY_RESTORE)
            If stCheck(DISPLAY_BACKUP) = False And stCheck(DISPLAY_RESTORE) = False Then
                ' The unit data group is hidden only when both backup and restore are off.
                Me.ToolStripUnitData.Visible = False
            Else
                Me.ToolStripUnitData.Visible = True
            End If
            ' These last three items have no parent group check here and follow their flags
            ' directly.
            Me.ToolStripMenuName.Visible = stCheck(DISPLAY_NAME)
            Me.ToolStripShare.Visible = stCheck(DISPLAY_USER_SHARE)
            Me.ToolStripInitalize.Visible = stCheck(DISPLAY_USER_INIT)
        Catch ex As System.Exception
            ' Failures are only logged, so the menu bar can be left half updated with no message
            ' to the user.
            Console.WriteLine("DisplayMenuBar Error = " & ex.Message)
        End Try
    End Sub
    '******************************************
    Private Function LoadKeyLock() As Boolean
        Try
            ' Assigning the function name sets the return value early, so an exception before the
            ' last line returns False.
            LoadKeyLock = False

            '起動メッセージを表示
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)
            ' The reply is not checked, so a failed or timed-out read still lets the function
            ' return True. Only an exception gives False.
            mSendMessage("@GLM", True, 3000)
            '全ロック
            If IsDALSAVEL2Series() Then
                ' The @GLS read happens only on DALSAVEL2 models; every model sends @GLM.
                mSendMessage("@GLS", True, 3000)
            End If
            ' A duration of 0 is passed when the idle message STR000 replaces the loading message.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)

            LoadKeyLock = True
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    '******************************************
    Private Sub ToolStripMenuKey_Click(sender As Object, e As EventArgs) Handles ToolStripMenuKey.Click
        Try
            ' All three guards exit silently. A zero FrontPowerKey status, a pending timeout or a
            ' send in progress blocks the dialog.
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub
            '通信切断
            If stDemoFlag = False Then
                ' Device state is read while the connection is still open. mClose and
                ' mfrmLedViewClose then run, so the dialog runs with the connection closed.
                If LoadKeyLock() = False Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If
            If IsDALSAVEL2Series() = True Then
                'キーロック設定
                With frmButtonLock
                    ' ShowDialog blocks until the dialog closes. Dispose then releases the default
                    ' instance, so the next access builds a fresh form.
                    .ShowDialog()
                    .Dispose()
                End With
            Else
                'キーロック設定
                With frmKeyLock
                    .ShowDialog()
                    .Dispose()
                End With
            End If
            '通信
            If stDemoFlag = False Then
                ' If reopening fails, the LED view is not shown again and the handler ends with
                ' communication closed. In demo mode the dialog shows with no communication at
                ' all.
                If mOpen() = False Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    '******************************************
    Private Function LoadEdid() As Boolean
        Dim ComStr As String
        Dim i As Integer

        Try
            ' Every query below must echo its own command text in the reply. The first one that
            ' does not exits with False and leaves the STR001 loading message on the strip.
            LoadEdid = False
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)

            'ビデオEDIDの読み込み
            '入力映像ソース
            ComStr = "@GSS,0"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '入力映像ソース
            ComStr = "@GSS,1"
            ' Source state is read for both index 0 and index 1.
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            'DALSAVEL-S16 キャプチャーの表示
            If InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                'フレーム・キャプチャー
                ComStr = "@GVF"
                ' The listed S models read frame capture with @GVF in place of the @GED EDID
                ' enable read used by the other models.
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            Else
                'EDID Enable/Disable 
                ComStr = "@GED"
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If
            'EDID Copy in/out 
            ComStr = "@GEC"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '2CH音声信号(SDI)
            ComStr = "@GDI"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '解像度制限(ON/OFF)
            If IsDALSAVEL2Series() Then
                ComStr = "@GHZ"
                ' This read happens only on DALSAVEL2 series models.
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If
            'スケーラー・パススルー指定
            ComStr = "@GSP"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '入力アナログEDID
            For i = 0 To gInputChannelMax - 1
                ' Channels are numbered from 1 in the command, so loop index i sends channel i+1.
                ComStr = "@GAF," & CStr(i + 1)
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
                'プログレス表示
                ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & CStr(Fix((100 / gInputChannelMax)) * (i + 1)) & " %", 3000)
                ' DoEvents lets the status strip repaint between reads. It also lets other queued
                ' UI events run while the loop is in progress.
                Application.DoEvents()
            Next
            ' The upper limit comes from the input channel count.
            numIN1.Maximum = New System.Decimal(gInputChannelMax)


            ' This is reached only if every read succeeded; numIN1.Maximum has already been
            ' updated.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)

            LoadEdid = True
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    '******************************************
    Private Sub ToolStripMenuVideoEDID_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoEDID.Click
        Try
            ' These are the same guards as the key lock handler, checked in the same order.
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub
            ' Besides the shared guards, the EDID dialog is also blocked while gTaskFlag(TASK_EDID) is
            ' set.
            If gTaskFlag(TASK_EDID) Then Exit Sub

            '通信切断
            If stDemoFlag = False Then
                ' A failed EDID read exits before mClose, so the connection stays open and no
                ' dialog is shown.
                If LoadEdid() = False Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If
            'ビデオEDID管理
            With frmVideoEDID
                .ShowDialog()
                .Dispose()
            End With

            '通信
            If stDemoFlag = False Then
                ' The connection and LED view are restored in the same order as the key lock
                ' handler after the dialog closes.
                If mOpen() = False Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    '******************************************
    Private Function LoadInput() As Boolean
        Dim ComStr As String

        ' This is set before the Try, so both an exception and an early Exit Function return
        ' False.
        LoadInput = False

        Try
            '起動メッセージを表示
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)

            '入力映像ソース
            ComStr = "@GSS,0"
            ' Each read is accepted only if the reply contains the command text sent.
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '入力アナログEDID数
            If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-S16") = 0 And InStr(stGIVMachineName, "DALSAVEL-S16U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S32") = 0 And InStr(stGIVMachineName, "DALSAVEL-S32U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S64") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
                ' @GIQ is sent only when the name matches none of the listed models. Because And
                ' does not short-circuit, every InStr is evaluated.
                ComStr = "@GIQ"
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If

            '動画入力端子選択
            ComStr = "@GDT"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            '入力端子優先設定
            ComStr = "@GHE"
            If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            If IsSDIFarmVersion() Then
                'SDI Link
                ComStr = "@GAW"
                ' In SDI farm versions, the reads run in the order @GAW, @GAG, @GDU across these
                ' two blocks.
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If
            If IsSDIFarmVersion() Then
                ComStr = "@GAG" '//ビット数/HDR/BT.2020 / DSC取得
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
                ComStr = "@GDU"
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If
            '12G-SDI Stream Functions
            'S64Uは全てのモデルで対応しているので対象外
            If Is12GSDIFirmVersion() And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
                ' Sent only on 12G-SDI firmware, and only when the model name does not contain
                ' "DALSAVEL-S64U".
                ComStr = "@GIG"
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            End If


            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)

            LoadInput = True
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    '******************************************
    Private Function LoadInputTiming() As Boolean

        ' The return value is set before the Try, so an exception returns False.
        LoadInputTiming = False

        Try
            'For Progress Debug
            Console.Write(" LoadInputTiming_Start!:" & CStr(System.DateTime.Now))

            '起動メッセージを表示
            Dim Info As New ToolStatus(AddressOf ToolStripStatusMsg)
            ' Status updates go through Invoke with a ToolStatus delegate, which runs
            ' ToolStripStatusMsg on the form's UI thread.
            Invoke(Info, Color.Blue, My.Resources.STR001, 3000)

            ' Unlike the other loaders, a failure here shows STR003 in red instead of leaving the
            ' loading message.
            If GetCommandSend(0, "@GSS,", "", 3000) = False Then
                Invoke(Info, Color.Red, My.Resources.STR003, 3000)
                Exit Function
            End If
            ' The result comes from LoadInputTiming_Display; a False result is handled the same
            ' way as a failed @GSS send.
            If LoadInputTiming_Display() = False Then
                Invoke(Info, Color.Red, My.Resources.STR003, 3000)
                Exit Function
            End If
            'For Progress Debug
            Console.Write(" LoadInputTiming_End!:" & CStr(System.DateTime.Now))

            ' The idle message and the True result are reached only when both steps succeed.
            Invoke(Info, Color.Blue, My.Resources.STR000, 0)
            LoadInputTiming = True
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    '******************************************
    Private Function LoadPresetMemoryName() As Boolean
        Dim ComStr As String
        Dim i As Integer

        LoadPresetMemoryName = False

        Try
            '起動メッセージを表示
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)
            'プリセットメモリー名称
            For i = 0 To gPresetMemoryMax - 1
                ' Names are queried for memories 1 to gPresetMemoryMax. The first reply that lacks
                ' its command text stops the loop, and the function returns False.
                ComStr = "@GPN," & CStr(i + 1)
                If InStr(mSendMessage(ComStr, True, 3000), ComStr) = 0 Then Exit Function
            Next
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
            LoadPresetMemoryName = True
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    '******************************************
    Private Sub ToolStripTVA_Click(sender As Object, e As EventArgs)
        Try
            ' gSwitchingMode is shared state, and DisplaySwitchingMode runs after it is set so the
            ' display reflects the new value. The three handlers differ only in the value: 0, 1 or
            ' 2.
            gSwitchingMode = 0
            DisplaySwitchingMode()
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    '******************************************
    Private Sub ToolStripTV_Click(sender As Object, e As EventArgs)
        Try
            ' Sets mode 1, then refreshes the display in the same order as the other two handlers.
            gSwitchingMode = 1
            DisplaySwitchingMode()
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    '******************************************
    Private Sub ToolStripTA_Click(sender As Object, e As EventArgs)
        Try
            ' Sets mode 2. Any exception from DisplaySwitchingMode is only written to the console.
            gSwitchingMode = 2
            DisplaySwitchingMode()
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Class

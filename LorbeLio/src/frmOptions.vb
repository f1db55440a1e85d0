''' <summary>
''' Shows a dialog of check boxes that mirror entries of the shared stCheck array, which is indexed
''' by DISPLAY_ constants, and writes them back when the user confirms. On Load, DisplayLoad fills
''' the boxes after ChangeEnableCheckbox sets the enabled states and captions for the model, then
''' the option task is marked open in gTaskFlag and gSetFlag is cleared. OK copies every box back
''' into stCheck through DisplaySave, persists with mSaveMe and sets gSetFlag. Cancel closes without
''' touching stCheck. LoadFlag blocks both buttons until loading finishes, and disposal clears
''' gTaskFlag.
''' </summary>
Public Class frmOptions

    ''' <summary>
    ''' Holds 0 while frmOptions_Load runs and 2 once it has finished, and the buttons act only on
    ''' 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Created with the form, and frmOptions_Load subscribes this form to it before calling Adapt.
    ''' </summary>
    Private Property ControlDisplayAdapter As ControlDisplayAdapter = New ControlDisplayAdapter()

    ''' <summary>
    ''' Runs however the form goes away, so the option task is marked closed even if neither OK nor
    ''' Cancel was used. Errors are only written to the console.
    ''' </summary>
    Private Sub frmDisplay_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        Try

            gTaskFlag(TASK_OPTION) = False

        Catch ex As Exception
            Console.Write("frmDisplay_Disposed Error = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies stCheck into the check boxes. Where a model or board check disables a box, the code
    ''' may also force it unchecked, and DisplaySave later writes that False back. A disabled box
    ''' that is still loaded from stCheck keeps its stored value and saves it again unchanged. An
    ''' exception stops the copy partway, leaving the remaining boxes in their designer state.
    ''' </summary>
    Private Sub DisplayLoad()
        Try
            chkMTLed.Checked = stCheck(DISPLAY_LED)
            chkMTLoadPresetMemory.Checked = stCheck(DISPLAY_LOAD_PRESETMEMORY)
            ' Runs before any Checked value is set, so the enabled states and captions for the
            ' model are in place first.
            ChangeEnableCheckbox()
            ' On models other than DALSAVEL2 these boxes are shown unchecked, so DisplaySave writes
            ' False back to stCheck(DISPLAY_LOAD_ALLSETTINGS) and stCheck(DISPLAY_ALLSETTINGS_SAVE).
            If IsDALSAVEL2Series() Then
                chkMTLoadAllSettings.Checked = stCheck(DISPLAY_LOAD_ALLSETTINGS)
            Else
                chkMTLoadAllSettings.Checked = False
            End If
            If IsDALSAVEL2Series() Then
                chkTSaveAllSettings.Checked = stCheck(DISPLAY_ALLSETTINGS_SAVE)
            Else
                chkTSaveAllSettings.Checked = False
            End If
            If IsDALSAVEL2Series() Then
                chkTBitmap.Enabled = True
                chkTBitmap.Checked = stCheck(DISPLAY_BITMAP)
            Else
                chkTBitmap.Enabled = False
                chkTBitmap.Checked = False
            End If

            chkTConnect.Checked = stCheck(DISPLAY_CONNECT)

            If IsDALSAVEL2Series() Then

                ' On DALSAVEL2, stCheck(DISPLAY_SWITCHING_MODE) is not loaded, so the box keeps its designer state, and
                ' DisplaySave stores that state into stCheck(DISPLAY_SWITCHING_MODE).
                chkSwitchingMode.Enabled = False

            Else
                chkSwitchingMode.Checked = stCheck(DISPLAY_SWITCHING_MODE)

            End If

            chkTInput.Checked = stCheck(DISPLAY_INPUT)

            chkTInputTiming.Checked = stCheck(DISPLAY_INPUT_TIMING)

            chkTOutput.Checked = stCheck(DISPLAY_OUTPUT)

            chkTOutputTiming.Checked = stCheck(DISPLAY_OUTPUT_TIMING)

            If IsDALSAVEL2Series() Then
                chkTBitmap.Enabled = True
                chkTBitmap.Checked = stCheck(DISPLAY_BITMAP)
            Else
                chkTBitmap.Enabled = False
                chkTBitmap.Checked = False
            End If

            ' On versions that are not audio board farm versions, ChangeEnableCheckbox has already
            ' disabled this box, and unchecking it makes DisplaySave store False.
            If IsAudioBoardFarmVersion() Then
                chkTAudioBoardSettings.Checked = stCheck(DISPLAY_AUDIO_BOARD_SETTINGS)
            Else
                chkTAudioBoardSettings.Checked = False
                chkTAudioBoardSettings.Checked = False
            End If

            chkTEDID.Checked = stCheck(DISPLAY_EDID)
            chkTSavePresetMemory.Checked = stCheck(DISPLAY_PRESETMEMORY_SAVE)
            chkTEditPresetMemory.Checked = stCheck(DISPLAY_PRESETMEMORY_EDIT)
            chkTIP.Checked = stCheck(DISPLAY_IP)
            chkTKeylock.Checked = stCheck(DISPLAY_KEYLOCK)
            ' InStr returns 0 when the text is not found, so any machine name containing one of
            ' these strings matches. These models and DALSAVEL2 get the key disabled and cleared, and
            ' saving stores False in stCheck(DISPLAY_FRONTPOWERKEY).
            If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Or IsDALSAVEL2Series() Then

                chkTFrontPowerKey.Enabled = False
                chkTFrontPowerKey.Checked = False
            Else
                chkTFrontPowerKey.Enabled = True
                chkTFrontPowerKey.Checked = stCheck(DISPLAY_FRONTPOWERKEY)
            End If

            chkTStatus.Checked = stCheck(DISPLAY_STATUS)
            chkTBackup.Checked = stCheck(DISPLAY_BACKUP)
            chkTRestore.Checked = stCheck(DISPLAY_RESTORE)
            chkTUserInit.Checked = stCheck(DISPLAY_USER_INIT)
            chkTUserShare.Checked = stCheck(DISPLAY_USER_SHARE)
            chkTName.Checked = stCheck(DISPLAY_NAME)

            ' Only Enabled changes here, because Checked was already loaded from stCheck. With
            ' ScanBoadFlag False, the two timing boxes keep their stored values, and DisplaySave
            ' writes them back unchanged.
            If ScanBoadFlag() = False Then
                chkTInputTiming.Enabled = False
                chkTOutputTiming.Enabled = False
            Else
                chkTInputTiming.Enabled = True
                chkTOutputTiming.Enabled = True

            End If

        Catch ex As Exception
            Console.Write("DisplayLoad Error = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every box back into stCheck in one pass, then persists them through mSaveMe.
    ''' gSetFlag(TASK_OPTION) becomes True only if every earlier step returned without an exception,
    ''' since a failure jumps to the Catch and skips it.
    ''' </summary>
    Private Sub DisplaySave()
        Try
            stCheck(DISPLAY_LED) = chkMTLed.Checked
            stCheck(DISPLAY_LOAD_PRESETMEMORY) = chkMTLoadPresetMemory.Checked
            stCheck(DISPLAY_LOAD_ALLSETTINGS) = chkMTLoadAllSettings.Checked


            stCheck(DISPLAY_CONNECT) = chkTConnect.Checked
            stCheck(DISPLAY_SWITCHING_MODE) = chkSwitchingMode.Checked
            stCheck(DISPLAY_INPUT) = chkTInput.Checked
            stCheck(DISPLAY_INPUT_TIMING) = chkTInputTiming.Checked
            stCheck(DISPLAY_OUTPUT) = chkTOutput.Checked
            stCheck(DISPLAY_OUTPUT_TIMING) = chkTOutputTiming.Checked
            stCheck(DISPLAY_BITMAP) = chkTBitmap.Checked
            stCheck(DISPLAY_AUDIO_BOARD_SETTINGS) = Me.chkTAudioBoardSettings.Checked

            stCheck(DISPLAY_EDID) = chkTEDID.Checked
            stCheck(DISPLAY_PRESETMEMORY_SAVE) = chkTSavePresetMemory.Checked
            stCheck(DISPLAY_PRESETMEMORY_EDIT) = chkTEditPresetMemory.Checked
            stCheck(DISPLAY_ALLSETTINGS_SAVE) = chkTSaveAllSettings.Checked
            stCheck(DISPLAY_IP) = chkTIP.Checked
            stCheck(DISPLAY_KEYLOCK) = chkTKeylock.Checked
            stCheck(DISPLAY_FRONTPOWERKEY) = chkTFrontPowerKey.Checked
            stCheck(DISPLAY_STATUS) = chkTStatus.Checked
            stCheck(DISPLAY_BACKUP) = chkTBackup.Checked
            stCheck(DISPLAY_RESTORE) = chkTRestore.Checked
            stCheck(DISPLAY_USER_INIT) = chkTUserInit.Checked
            stCheck(DISPLAY_USER_SHARE) = chkTUserShare.Checked
            stCheck(DISPLAY_NAME) = chkTName.Checked
            mSaveMe()
            gSetFlag(TASK_OPTION) = True
        Catch ex As Exception
            Console.Write("DisplaySave Error = " & ex.Message)
        End Try
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            ' A click that arrives before frmOptions_Load has set LoadFlag to 2 is ignored,
            ' including when Load failed before that point, so boxes that are only partly loaded
            ' are never saved.
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            DisplaySave()
            mSaveMe()

            Me.Close()

        Catch ex As Exception
            Console.Write("btnOK_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try

            If LoadFlag <> 2 Then
                Exit Sub
            End If

            ' Closing without DisplaySave leaves stCheck as it was when the form opened, and
            ' gSetFlag(TASK_OPTION) stays False as Load set it.
            Me.Close()

        Catch ex As Exception
            Console.Write("btnCancel_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' LoadFlag stays 0 until the steps below have run. An exception that escapes before
            ' LoadFlag = 2 leaves both buttons inert.
            LoadFlag = 0
            DisplayLoad()
            ' gTaskFlag(TASK_OPTION) stays True while the form is open, and the Disposed handler clears it.
            gTaskFlag(TASK_OPTION) = True
            ' Cleared each time the form opens, so a True value afterwards means OK saved during
            ' this showing of the form.
            gSetFlag(TASK_OPTION) = False
            LoadFlag = 2

            ' Subscribe comes before Adapt, and both run only after the boxes are loaded and
            ' LoadFlag has reached 2.
            Me.ControlDisplayAdapter.Subscribe(Me)
            Me.ControlDisplayAdapter.Adapt()
        Catch ex As Exception
            Console.Write("frmDisplay_Load Error =" & ex.Message)
        End Try

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    ''' <summary>
    ''' Sets which boxes can be used, and their captions, from the model checks. It does not change
    ''' Checked, which DisplayLoad handles. On DALSAVEL2 the three preset memory captions switch to
    ''' the cross point memory resources.
    ''' </summary>
    Private Sub ChangeEnableCheckbox()
        If IsDALSAVEL2Series() Then
            chkMTLoadAllSettings.Enabled = True
            chkTSaveAllSettings.Enabled = True
            chkMTLoadPresetMemory.Text = My.Resources.LoadCrossPointMemory
            chkTSavePresetMemory.Text = My.Resources.SaveOfCrossPointMemory
            chkTEditPresetMemory.Text = My.Resources.EditCrossPointMemory


        Else
            chkMTLoadAllSettings.Enabled = False
            chkTSaveAllSettings.Enabled = False
            chkMTLoadPresetMemory.Text = My.Resources.LoadPresetMemory
            chkTSavePresetMemory.Text = My.Resources.SaveOfPresetMemoryFull
            chkTEditPresetMemory.Text = My.Resources.EditPresetMemory

        End If

        If IsAudioBoardFarmVersion() Then
            chkTAudioBoardSettings.Enabled = True
        Else
            chkTAudioBoardSettings.Enabled = False
        End If
    End Sub
End Class

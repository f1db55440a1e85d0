Public Class frmOptions

    Private LoadFlag As Integer
    Private Property ControlDisplayAdapter As ControlDisplayAdapter = New ControlDisplayAdapter()

    ''' <summary>
    ''' This resets the open flag that frmOptions_Load set, even when the form closes without OK.
    ''' </summary>
    Private Sub frmDisplay_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        Try

            gTaskFlag(TASK_OPTION) = False

        Catch ex As Exception
            Console.Write("frmDisplay_Disposed Error = " & ex.Message)
        End Try
    End Sub
    Private Sub DisplayLoad()
        Try
            chkMTLed.Checked = stCheck(0)
            chkMTLoadPresetMemory.Checked = stCheck(1)
            ' This sets Enabled and the labels for the model before any values are loaded; it
            ' never changes Checked.
            ChangeEnableCheckbox()
            ' On models other than DALSAVEL2 these boxes are shown unchecked, so DisplaySave writes
            ' False back to stCheck(288) and stCheck(289).
            If IsDALSAVEL2Series() Then
                chkMTLoadAllSettings.Checked = stCheck(288)
            Else
                chkMTLoadAllSettings.Checked = False
            End If
            If IsDALSAVEL2Series() Then
                chkTSaveAllSettings.Checked = stCheck(289)
            Else
                chkTSaveAllSettings.Checked = False
            End If
            If IsDALSAVEL2Series() Then
                chkTBitmap.Enabled = True
                chkTBitmap.Checked = stCheck(22)
            Else
                chkTBitmap.Enabled = False
                chkTBitmap.Checked = False
            End If

            chkTConnect.Checked = stCheck(2)

            If IsDALSAVEL2Series() Then

                ' On DALSAVEL2, stCheck(3) is not loaded, so the box keeps its designer state, and
                ' DisplaySave stores that state into stCheck(3).
                chkSwitchingMode.Enabled = False

            Else
                chkSwitchingMode.Checked = stCheck(3)

            End If

            chkTInput.Checked = stCheck(4)

            chkTInputTiming.Checked = stCheck(20)

            chkTOutput.Checked = stCheck(5)

            chkTOutputTiming.Checked = stCheck(21)

            If IsDALSAVEL2Series() Then
                chkTBitmap.Enabled = True
                chkTBitmap.Checked = stCheck(22)
            Else
                chkTBitmap.Enabled = False
                chkTBitmap.Checked = False
            End If

            If IsAudioBoardFarmVersion() Then
                chkTAudioBoardSettings.Checked = stCheck(290)
            Else
                chkTAudioBoardSettings.Checked = False
                chkTAudioBoardSettings.Checked = False
            End If

            chkTEDID.Checked = stCheck(6)
            chkTSavePresetMemory.Checked = stCheck(7)
            chkTEditPresetMemory.Checked = stCheck(8)
            chkTIP.Checked = stCheck(9)
            chkTKeylock.Checked = stCheck(10)
            ' InStr returns 0 when the text is not found, so any machine name containing one of
            ' these strings matches. These models and DALSAVEL2 get the key disabled and cleared, and
            ' saving stores False in stCheck(11).
            If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Or IsDALSAVEL2Series() Then

                chkTFrontPowerKey.Enabled = False
                chkTFrontPowerKey.Checked = False
            Else
                chkTFrontPowerKey.Enabled = True
                chkTFrontPowerKey.Checked = stCheck(11)
            End If

            chkTStatus.Checked = stCheck(12)
            chkTBackup.Checked = stCheck(13)
            chkTRestore.Checked = stCheck(14)
            chkTUserInit.Checked = stCheck(16)
            chkTUserShare.Checked = stCheck(17)
            chkTName.Checked = stCheck(19)

            ' Only Enabled depends on the scan board; both timing values are still loaded and
            ' saved.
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
    ''' The indices must match those in DisplayLoad. Indices 15 and 18 are neither read nor written
    ''' by this form.
    ''' </summary>
    Private Sub DisplaySave()
        Try
            stCheck(0) = chkMTLed.Checked
            stCheck(1) = chkMTLoadPresetMemory.Checked
            stCheck(288) = chkMTLoadAllSettings.Checked


            stCheck(2) = chkTConnect.Checked
            stCheck(3) = chkSwitchingMode.Checked
            stCheck(4) = chkTInput.Checked
            stCheck(20) = chkTInputTiming.Checked
            stCheck(5) = chkTOutput.Checked
            stCheck(21) = chkTOutputTiming.Checked
            stCheck(22) = chkTBitmap.Checked
            stCheck(290) = Me.chkTAudioBoardSettings.Checked

            stCheck(6) = chkTEDID.Checked
            stCheck(7) = chkTSavePresetMemory.Checked
            stCheck(8) = chkTEditPresetMemory.Checked
            stCheck(289) = chkTSaveAllSettings.Checked
            stCheck(9) = chkTIP.Checked
            stCheck(10) = chkTKeylock.Checked
            stCheck(11) = chkTFrontPowerKey.Checked
            stCheck(12) = chkTStatus.Checked
            stCheck(13) = chkTBackup.Checked
            stCheck(14) = chkTRestore.Checked
            stCheck(16) = chkTUserInit.Checked
            stCheck(17) = chkTUserShare.Checked
            stCheck(19) = chkTName.Checked
            mSaveMe()
            ' Load clears this flag; it is set only after the values have been written and saved.
            gSetFlag(TASK_OPTION) = True
        Catch ex As Exception
            Console.Write("DisplaySave Error = " & ex.Message)
        End Try
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            ' Clicks are ignored until frmOptions_Load has finished loading the checkboxes and set
            ' LoadFlag to 2.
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

            Me.Close()

        Catch ex As Exception
            Console.Write("btnCancel_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadFlag = 0
            DisplayLoad()
            ' gTaskFlag(TASK_OPTION) stays True while the form is open, and the Disposed handler clears it.
            gTaskFlag(TASK_OPTION) = True
            gSetFlag(TASK_OPTION) = False
            LoadFlag = 2

            ' This runs after LoadFlag is 2, so if it fails, the buttons still work.
            Me.ControlDisplayAdapter.Subscribe(Me)
            Me.ControlDisplayAdapter.Adapt()
        Catch ex As Exception
            Console.Write("frmDisplay_Load Error =" & ex.Message)
        End Try

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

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

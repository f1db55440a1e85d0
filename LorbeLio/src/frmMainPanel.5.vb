' Queries the connected unit for its status and output settings by sending command strings through
' mSendMessage, shows progress in the status strip, and handles the main panel's toolbar, mode
' buttons, sharing, paint-time loading and initialization. Each loader sends its commands in a
' fixed order and treats a reply that does not contain the sent command text as failure. It stops
' at the first such reply and returns False, and an exception is written to the console and also
' leaves False. Toolbar clicks forward to the matching menu handlers, and the mode buttons set the
' shared gSwitchingMode before DisplaySwitchingMode updates the display. A Paint while LoadFlag is
' not 2 loads channels and starts Timer1, while the share and initialize handlers close the LED
' view and either reconnect or rebuild the display.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Threading
Imports BrivirioFlux

Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after every query in the sequence got a reply containing its own command
    ''' text, or after the first two queries when gStatus.FrontPowerKey is 0. On the first failed
    ''' reply it exits with False and leaves the last progress message in the status strip, because
    ''' Exit Function returns the value already assigned to LoadStatus.
    ''' </summary>
    Private Function LoadStatus() As Boolean
        LoadStatus = False
        Try
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)

            Dim stTmp As String
            Dim siCount, siCounter As Integer
            Dim siStep As Single
            Dim siMax As Integer
            ' These two queries are sent for every model and before gStatus.FrontPowerKey is read,
            ' and a reply lacking the command text ends the load.
            stTmp = "@GFS"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            stTmp = "@GPS"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If

            ' With the front power key at 0, no group or channel query is sent; the status strip
            ' is reset and the load counts as successful.
            If gStatus.FrontPowerKey = 0 Then
                ToolStripStatusMsg(Color.Black, My.Resources.STR000, 0)
                LoadStatus = True
                Exit Function
            End If


            ' siMax must equal the number of commands the loops below send, so that the percentage
            ' ends at 100. Example: 16 inputs and 16 outputs on a non-scaler unit give 4 + 4 + 16
            ' + 16 = 40 commands. On a scaler unit outside IsDALSAVEL2Series, single @GII and @GOI
            ' queries replace the per-channel loops, so each channel count divided by itself adds
            ' 1, giving 4 + 4 + 1 + 1 = 10. The Double result is rounded on assignment to Integer.
            If Not IsScalerFarmVersion() Then
                siMax = gInputChannelMax / 4 + gOutputChannelMax / 4 + gInputChannelMax + gOutputChannelMax
            Else
                If IsDALSAVEL2Series() Then
                    siMax = gInputChannelMax / 4 + gOutputChannelMax / 4 + gInputChannelMax + gOutputChannelMax
                Else
                    siMax = gInputChannelMax / 4 + gOutputChannelMax / 4 + gInputChannelMax / gInputChannelMax + gOutputChannelMax / gOutputChannelMax
                End If
            End If
            ' Progress is shown as Fix(siCounter * siStep), truncated toward zero: with 40
            ' commands siStep is 2.5, so the third command shows 7 % and the fortieth shows 100 %.
            siStep = 100 / siMax
            siCounter = 0
            ' Sends one group query per four input channels; CInt rounds the quotient, so 16
            ' inputs give indices 0 to 3 and commands numbered 1 to 4. The second field is 0 in
            ' this loop and 1 in the output loop below.
            For siCount = 0 To CInt(gInputChannelMax / 4) - 1
                ' This is a substring match, so any name containing "DALSAVEL-S16" also matches
                ' "DALSAVEL-S16U". These models read groups with @GBS and all others with @GST.
                If InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 _
                    Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
                    Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                    stTmp = "@GBS,0," & siCount + 1
                Else
                    stTmp = "@GST,0," & siCount + 1
                End If

                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If
                siCounter = siCounter + 1
                ' Progress is updated after each accepted reply, and DoEvents lets the form
                ' process messages so the new text is painted between sends.
                ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                Application.DoEvents()
            Next
            For siCount = 0 To CInt(gOutputChannelMax / 4) - 1
                If InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 _
                    Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
                    Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then
                    stTmp = "@GBS,1," & siCount + 1
                Else
                    stTmp = "@GST,1," & siCount + 1
                End If
                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If
                siCounter = siCounter + 1
                ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                Application.DoEvents()
            Next
            ' Per-channel input queries carry the 1-based channel number followed by 0, and each
            ' one counts as one progress step.
            If Not IsScalerFarmVersion() Then
                For siCount = 0 To gInputChannelMax - 1
                    stTmp = "@GIS," & siCount + 1 & ",0"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        Exit Function
                    End If
                    siCounter = siCounter + 1
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                    Application.DoEvents()
                Next
            Else
                If IsDALSAVEL2Series() Then
                    For siCount = 0 To gInputChannelMax - 1
                        stTmp = "@GIS," & siCount + 1 & ",0"
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            Exit Function
                        End If
                        siCounter = siCounter + 1
                        ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                        Application.DoEvents()
                    Next
                Else
                    ' A single query replaces the per-channel input loop here, counted as one step
                    ' to match the 1 this case adds to siMax.
                    stTmp = "@GII"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        Exit Function
                    End If
                    siCounter = siCounter + 1
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                End If
            End If
            If Not IsScalerFarmVersion() Then
                For siCount = 0 To gOutputChannelMax - 1
                    stTmp = "@GOS," & siCount + 1 & ",0"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        Exit Function
                    End If
                    siCounter = siCounter + 1
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                    Application.DoEvents()
                Next
            Else
                If IsDALSAVEL2Series() Then
                    For siCount = 0 To gOutputChannelMax - 1
                        stTmp = "@GOS," & siCount + 1 & ",0"
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            Exit Function
                        End If
                        siCounter = siCounter + 1
                        ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                        Application.DoEvents()
                    Next
                Else
                    stTmp = "@GOI"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        Exit Function
                    End If
                    siCounter = siCounter + 1
                    ToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(siCounter * siStep) & " %", 3000)
                End If
            End If

            ' Reached only when every query succeeded; the status strip goes back to STR000 in
            ' black.
            ToolStripStatusMsg(Color.Black, My.Resources.STR000, 0)
            LoadStatus = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The three mode buttons set gSwitchingMode to 0 here, 1 in btnVideo and 2 in btnAudio, and
    ''' DisplaySwitchingMode then updates the display from that shared value.
    ''' </summary>
    Private Sub btnVA_Click(sender As Object, e As EventArgs) Handles btnVA.Click
        Try
            gSwitchingMode = 0
            DisplaySwitchingMode()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar handlers in this file forward to the matching menu item handlers, passing on the
    ''' toolbar item's sender and event args, so the toolbar and the menu run the same code.
    ''' </summary>
    Private Sub ToolStripTConnect_Click(sender As Object, e As EventArgs) Handles ToolStripTConnect.Click
        Try
            Call 基本設定CToolStripMenuItem1_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the input settings through the menu item's handler.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuTVideoInputSetting.Click
        Try
            Call ToolStripMenuItemInputSetting_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the output settings through the menu item's handler.
    ''' </summary>
    Private Sub ToolStripTVideoOutput_Click(sender As Object, e As EventArgs) Handles ToolStripTVideoOutputSetting.Click
        Try
            Call ToolStripMenuItemOutputSetting_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the EDID view through the menu item's handler.
    ''' </summary>
    Private Sub ToolStripTVideoEdid_Click(sender As Object, e As EventArgs) Handles ToolStripTVideoEdid.Click
        Try
            Call ToolStripMenuVideoEDID_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves preset memory through the menu item's handler.
    ''' </summary>
    Private Sub ToolStripTCrsSave_Click(sender As Object, e As EventArgs) Handles ToolStripTSavePresetMemory.Click
        Try
            Call メモリセーブToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click
        Try
            gSwitchingMode = 1
            DisplaySwitchingMode()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub btnAudio_Click(sender As Object, e As EventArgs) Handles btnAudio.Click
        Try
            gSwitchingMode = 2
            DisplaySwitchingMode()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Edits preset memory through the menu item's handler.
    ''' </summary>
    Private Sub ToolStripTCrsEdit_Click(sender As Object, e As EventArgs) Handles ToolStripTEditPresetMemory.Click
        Try
            Call メモリ編集ToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Queries output-related settings in a fixed order, with the set of commands chosen by the
    ''' model name, IsDALSAVEL2Series and the firmware checks. Returns False at the first reply that
    ''' lacks the sent command text or on an exception, and True once every query that was sent
    ''' succeeded.
    ''' </summary>
    Private Function LoadOutput() As Boolean
        Try
            LoadOutput = False
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)
            Dim stTmp As String

            stTmp = "@GSS,1"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            ' DALSAVEL-12UHD and DALSAVEL-32UHD are not sent @GEQ or @GDC.
            If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
                stTmp = "@GEQ"
                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If
            End If

            stTmp = "@GDM"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            stTmp = "@GHM"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            stTmp = "@GMK"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            stTmp = "@GDO"
            If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                Exit Function
            End If
            If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
                stTmp = "@GDC"
                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If
            End If

            ' The commands below are sent only to DALSAVEL2 series units and are further gated by
            ' firmware checks.
            If IsDALSAVEL2Series() Then


                stTmp = "@GAM"
                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If

                stTmp = "@GLO"
                If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                    Exit Function
                End If

                ' When IsAudioBoardFarmVersion holds, GetAudioBoardcFromUnit runs first, then one
                ' query is sent per output numbered 1 to gOutputChannelMax. A failed reply calls
                ' mClose before returning False.
                If IsAudioBoardFarmVersion() Then
                    GetAudioBoardcFromUnit()
                    Dim siCount As Integer
                    For siCount = 1 To gOutputChannelMax
                        stTmp = "@GAS," & siCount
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            mClose()
                            Exit Function
                        End If
                    Next
                End If


                ' Makes two passes over all outputs, so every @GUY query is sent before any @GBO
                ' query. A failed reply in either pass calls mClose and returns False.
                If IsNoSignalCommandFirmVersion() Then
                    Dim siCount As Integer
                    For siCount = 1 To gOutputChannelMax
                        stTmp = "@GUY," & siCount
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            mClose()
                            Exit Function
                        End If
                    Next

                    For siCount = 1 To gOutputChannelMax
                        stTmp = "@GBO," & siCount
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            mClose()
                            Exit Function
                        End If
                    Next
                End If


                ' Three single queries, each calling mClose on a failed reply, are followed by a
                ' pair of queries for each output.
                If Is12GSDIFirmVersion() Then


                    stTmp = "@GDF"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        mClose()
                        Exit Function
                    End If

                    stTmp = "@GOG"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        mClose()
                        Exit Function
                    End If

                    stTmp = "@GGO"
                    If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                        mClose()
                        Exit Function
                    End If


                    ' For each output, @GFA and then @GEN are sent; a failed reply here returns
                    ' False without calling mClose.
                    Dim siCount As Integer
                    For siCount = 1 To gOutputChannelMax
                        stTmp = "@GFA," & siCount
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            Exit Function
                        End If
                        stTmp = "@GEN," & siCount
                        If InStr(mSendMessage(stTmp, True, 3000), stTmp) = 0 Then
                            Exit Function
                        End If
                    Next

                End If

            End If

            ' The status is reset only after every branch that was taken has finished.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)

            LoadOutput = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Status updates go through Invoke with a ToolStatus delegate, which runs ToolStripStatusMsg
    ''' on the form's UI thread and waits for it to finish. This lets the function be called from a
    ''' thread other than the UI thread.
    ''' </summary>
    Private Function LoadOutputTiming() As Boolean
        Try
            LoadOutputTiming = False
            Dim mD As New ToolStatus(AddressOf ToolStripStatusMsg)
            Invoke(mD, New Object() {Color.Blue, My.Resources.STR001, 3000})
            ' GetCommandSend handles the @GSS, query. When it returns False, the status turns red
            ' with STR003 and the function returns False before the display step.
            If GetCommandSend(1, "@GSS,", "", 3000) = False Then
                Invoke(mD, New Object() {Color.Red, My.Resources.STR003, 3000})
                Exit Function
            End If
            ' LoadOutputTiming_Display runs only after the query succeeded, and its failure also
            ' shows STR003 in red.
            If LoadOutputTiming_Display() = False Then
                Invoke(mD, New Object() {Color.Red, My.Resources.STR003, 3000})
                Exit Function
            End If
            Invoke(mD, New Object() {Color.Blue, My.Resources.STR000, 0})
            LoadOutputTiming = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exposes Module1.GetBitmapCommand as a public member of the form and returns its result
    ''' unchanged.
    ''' </summary>
    Public Function GetBitmapCommand() As Boolean
        GetBitmapCommand = Module1.GetBitmapCommand()
    End Function

    ''' <summary>
    ''' Opens the share dialog and, when the dialog sets gSetFlag(TASK_SETTINGFILE) to True, closes
    ''' the LED view and reconnects from the current settings.
    ''' </summary>
    Private Sub ToolStripShare_Click(sender As Object, e As EventArgs) Handles ToolStripShare.Click
        Try
            ' While gSendFlag is True the click does nothing, and the connection and LED view are
            ' left open.
            If gSendFlag = True Then
                Exit Sub
            End If
            ' The connection and LED view are closed before the share dialog opens. gSetFlag(TASK_SETTINGFILE)
            ' is cleared first, so only a True set during the dialog causes a reconnect.
            mClose()
            mfrmLedViewClose()
            gSetFlag(TASK_SETTINGFILE) = False
            frmUserShare.ShowDialog()
            ' ShowDialog does not dispose a modal form when it closes, so the dialog is disposed
            ' explicitly.
            frmUserShare.Dispose()
            If gSetFlag(TASK_SETTINGFILE) = True Then
                stfrmLedView = False
                If gfrmLedView = True Then
                    frmLEDView.Close()
                End If
                gGIVFlag = False
                ' stConnectFlag True with port number 0 selects demo mode, in which no connection
                ' is opened and the LED view is not shown again.
                If stConnectFlag = True And stComPortNo = 0 Then
                    stDemoFlag = True
                Else
                    stDemoFlag = False
                End If
                If stDemoFlag = False Then
                    ' On a successful mOpen the timeout and GIV flags are cleared, OpenInitCommand
                    ' runs and the LED view is shown again. On failure the status shows STR003 in
                    ' red, gTimeOutFlag is set and the LED view stays closed.
                    If mOpen() = True Then
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR000)
                        gTimeOutFlag = False
                        gGIVFlag = False
                        OpenInitCommand()
                        mfrmLedViewShow()
                    Else
                        mToolStripStatusMsg(Color.Red, My.Resources.STR003)
                        gTimeOutFlag = True
                    End If
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' LoadFlag works as a one-time guard that is set to 2 before any loading, so later Paint
    ''' events skip the whole block. LoadChannel runs before DisplayMe and DisplaySwitchingMode so
    ''' that they draw the loaded channels.
    ''' </summary>
    Private Sub frmMainPanel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            If LoadFlag <> 2 Then
                LoadFlag = 2
                LoadChannel()
                DisplayMe()
                DisplaySwitchingMode()
                ' stTimeOutCount is reset before Timer1 starts.
                stTimeOutCount = 0
                ' The timer starts in demo mode too (its tick returns there), so that polling runs
                ' after a later connect, and even when the front power key is 0.
                Timer1.Enabled = True
                ' In demo mode nothing is sent. Without the front power key the switching query
                ' below is skipped.
                If stDemoFlag = True Then
                    Exit Sub
                End If
                If gStatus.FrontPowerKey = 0 Then
                    Exit Sub
                End If
                ' DALSAVEL2 series units are queried with @GSW and other units with @GVA. The reply
                ' check result is discarded.
                Dim stTmp As Object = IIf(IsDALSAVEL2Series(), "@GSW", "@GVA")
                ' IIf returns Object, so the command is converted with CStr for both the send and
                ' the reply check.
                InStr(mSendMessage(CStr(stTmp), True, 3000), CStr(stTmp))
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then runs mFormatMe, clears gReadFlag and reloads the channels and
    ''' the display. The LED view is closed before the prompt and reopened only after OK, so Cancel
    ''' leaves it closed.
    ''' </summary>
    Private Sub ToolStripInitalize_Click(sender As Object, e As EventArgs) Handles ToolStripInitalize.Click
        Try
            mfrmLedViewClose()
            If MsgBox(My.Resources.STR062, vbOKCancel + vbQuestion, My.Resources.STR161) = MsgBoxResult.Ok Then
                mFormatMe()
                gReadFlag = False
                MsgBox(My.Resources.STR063, MsgBoxStyle.Information)
                ' The status strip text is cleared before the panel is rebuilt.
                ToolStripStatusMsg(Color.Blue, "", 0)
                LoadChannel()
                DisplayMe()
                mfrmLedViewShow()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Class

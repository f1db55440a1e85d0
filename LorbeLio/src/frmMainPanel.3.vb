' Provides the main panel's menu handlers and a polling timer, which talk to a connected unit
' through mSendMessage. A reply is accepted when it contains the command text, or, in LoadIP, when
' it is not empty. The Backup, Restore and IP handlers follow one pattern. They refuse while
' FrontPowerKey is 0, a timeout is pending or a send is in progress. They then probe the unit,
' close the connection and the LED view, show a modal dialog and dispose it, and finally reopen
' and show the LED view again. Timer1_Tick polls status only while no task or busy flag is set,
' and it raises gTimeOutFlag when an echo is missing. All of this coordination runs through shared
' module flags such as gBusyFlag, gSendFlag, gTimeOutFlag, stDemoFlag and gStatus.
Imports System.Net.Sockets
Imports LorbeLio.Module1


Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripBackup.Click
        Try
            ' Each guard exits silently with no message, so the menu item does nothing while the
            ' power key reads 0, the timer has flagged a timeout, or another send is underway.
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub
            ' Only the non-demo path reaches the dialog, because the Else branch exits; backup is
            ' therefore unavailable in demo mode.
            If stDemoFlag = False Then
                Dim Res As String

                Dim SendMessage = "@GPS"

                ' @GPS is a probe with a 3000 ms wait: if the reply does not contain "@GPS", the
                ' connection is left open and no dialog is shown.
                Res = mSendMessage(SendMessage, True, 3000)
                If (InStr(Res, SendMessage) = 0) Then

                    Exit Sub
                End If
                ' The connection and LED view stay closed while the modal dialog runs. They are
                ' restored only after it returns, and if mOpen then fails, the LED view stays
                ' hidden.
                mClose()
                mfrmLedViewClose()
            Else
                Exit Sub
            End If

            With frmBackup
                Call .ShowDialog()
                ' Disposing the default form instance means the next use of frmBackup builds a
                ' fresh form.
                Call .Dispose()
            End With

            If stDemoFlag = False Then
                If mOpen() = False Then
                    Exit Sub
                End If
                mfrmLedViewShow()
            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the backup handler, but it shows frmRestore.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripRestore.Click
        Try
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub
            If stDemoFlag = False Then
                Dim Res As String

                Dim SendMessage = "@GPS"

                Res = mSendMessage(SendMessage, True, 3000)
                If (InStr(Res, SendMessage) = 0) Then
                    Exit Sub
                End If
                mClose()
                mfrmLedViewClose()
            Else
                Exit Sub
            End If

            With frmRestore
                Call .ShowDialog()
                Call .Dispose()

            End With

            If stDemoFlag = False Then
                If mOpen() = False Then
                    Exit Sub
                End If
                mfrmLedViewShow()
            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the LED view but not the connection, and it runs in demo mode too. When a password is
    ''' configured it must be verified first; a failed check (stSetPassWardFlag False) restores the
    ''' view and skips the set-password dialog.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripPassword.Click

        Try
            If stDemoFlag = False Then
                mfrmLedViewClose()
            End If
            If stPasswardFlag = True Then
                Call frmPassward.ShowDialog()
                Call frmPassward.Dispose()
                If stSetPassWardFlag = False Then
                    If stDemoFlag = False Then
                        mfrmLedViewShow()
                    End If
                    Exit Sub
                End If
            End If

            Call frmSetPassward.ShowDialog()
            Call frmSetPassward.Dispose()
            If stDemoFlag = False Then
                mfrmLedViewShow()
            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Disabling tmMsg before changing the text restarts its countdown for the new message. A pTime
    ''' of 0 or less leaves the timer off, so the text stays until it is replaced; for example, 3000
    ''' arms a 3000 ms interval.
    ''' </summary>
    Sub ToolStripStatusMsg(pColor As Color, pMsg As String, pTime As Integer)
        Try
            If ToolStripStatusLabel1.ForeColor <> pColor Then
                ToolStripStatusLabel1.ForeColor = pColor
            End If

            tmMsg.Enabled = False
            ToolStripStatusLabel1.Text = pMsg
            ' Refresh repaints at once, because callers such as LoadIP block on mSendMessage right
            ' after posting a message.
            StatusStrip1.Refresh()

            If pTime > 0 Then
                tmMsg.Interval = pTime
                tmMsg.Enabled = True

            End If
        Catch ex As Exception
            System.Console.WriteLine("mfrmmainpanel.ToolStripStatusMsg " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other dialogs, this one closes and reopens the LED view with no demo-mode or
    ''' connection check.
    ''' </summary>
    Private Sub バージョン情報VToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles バージョン情報VToolStripMenuItem1.Click

        Try
            mfrmLedViewClose()

            With frmVersion
                Call .ShowDialog()
                Call .Dispose()
                mfrmLedViewShow()
            End With

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' gBusyFlag is held around each send below, so a tick that fires during a send returns
            ' here instead of interleaving commands.
            If gBusyFlag Then Exit Sub
            If stDemoFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub

            If gTaskFlag(TASK_BACKUP) = True Then Exit Sub
            If gTaskFlag(TASK_RESTORE) = True Then Exit Sub
            If gTaskFlag(TASK_SETTINGFILE) = True Then Exit Sub

            ' Any flag set in indices 1 to 28 of gTaskFlag means a task is running, and the poll
            ' is skipped for this tick.
            For I = 1 To 28
                If gTaskFlag(I) = True Then Exit Sub
            Next

            ' stTimeOutCount counts ticks spent in timeout; on the sixth such tick it resets and
            ' reconnects. If mOpen fails, the polls below still run; if OpenInitCommand fails, the
            ' tick ends.
            If gTimeOutFlag Then
                stTimeOutCount += 1
                If stTimeOutCount > 5 Then
                    stTimeOutCount = 0
                    gTimeOutFlag = False
                    mClose()

                    If mOpen() = True Then
                        If OpenInitCommand() = False Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

            Dim res As String
            Dim Command As String

            Command = "@GSS,1"

            gBusyFlag = True
            res = mSendMessage(Command, True, 5000)
            ' The menu enable state is refreshed from the @GSS,1 result before the echo check, so
            ' it is updated even when the reply is missing its echo.
            ChangeEnabledToolStripMenuItemFromSetBoradStatus()

            gBusyFlag = False
            If InStr(res, Command) = 0 Then

                Exit Sub
            End If

            ' The second status page is requested only when both the series check and the
            ' audio-board firmware check pass.
            If IsDALSAVEL2Series() And IsAudioBoardFarmVersion() Then
                Command = "@GSS,2"

                res = mSendMessage(Command, True, 5000)
                If InStr(res, Command) = 0 Then
                    Exit Sub
                End If
            End If

            Call mToolStripStatusMsg(Color.Blue, "")
            Command = "@GPS"
            gBusyFlag = True
            res = mSendMessage(Command, True, 5000)
            gBusyFlag = False

            If InStr(res, Command) = 0 Then

                Exit Sub
            End If

            If IsDALSAVEL2Series() Then
                Command = "@GFS"
                gBusyFlag = True
                res = mSendMessage(Command, True, 5000)
                gBusyFlag = False

                If InStr(res, Command) = 0 Then
                    Exit Sub
                End If
            End If

            ' InStr matches substrings, so any machine name containing one of these strings takes
            ' this branch. For example, "DALSAVEL-08X" would match "DALSAVEL-08", while
            ' "DALSAVEL-S16" contains none of these and falls to the next branch.
            If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-08") <> 0 Then

                ' For these models the power key is forced on, which lets the menu guards pass.
                gStatus.FrontPowerKey = 1

                Command = "@GVA"
                gBusyFlag = True
                res = mSendMessage(Command, True, 5000)
                gBusyFlag = False
                If InStr(res, Command) = 0 Then
                    ' A missing echo raises gTimeOutFlag. That blocks the menu handlers and starts
                    ' the reconnect count on later ticks.
                    gTimeOutFlag = True
                End If
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 Or
               InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0 Then

                gStatus.FrontPowerKey = 1

                Command = "@GSW"
                gBusyFlag = True
                res = mSendMessage(Command, True, 5000)
                gBusyFlag = False
                If InStr(res, Command) = 0 Then
                    gTimeOutFlag = True
                End If
            Else
                ' For all other models, @GIV and then @GDS are queried, and the power branch below
                ' reads gStatus.FrontPowerKey as it stands after @GDS.
                Command = "@GIV"
                gBusyFlag = True
                res = mSendMessage(Command, True, 5000)
                gBusyFlag = False

                If gGIVFlag = False Then Exit Sub

                If InStr(res, Command) = 0 Then Exit Sub

                Command = "@GDS"
                gBusyFlag = True
                res = mSendMessage(Command, True, 5000)
                gBusyFlag = False
                If InStr(res, Command) = 0 Then
                    mToolStripStatusMsg(Color.Blue, "")
                    Exit Sub
                End If

                '電源はOnのとき
                If gStatus.FrontPowerKey = 1 Then
                    Command = "@GVA"
                    gBusyFlag = True
                    res = mSendMessage(Command, True, 5000)
                    gBusyFlag = False
                    If InStr(res, Command) = 0 Then
                        gTimeOutFlag = True
                    End If
                Else

                    '電源はOffのとき
                    mToolStripStatusMsg(Color.Blue, My.Resources.STR_POWEROFF)
                    ' With the power off, the LED view form is closed and stfrmLedView cleared,
                    ' and the power-off message is shown with no timeout.
                    If gfrmLedView = True Then
                        frmLEDView.Close()
                    End If
                    stfrmLedView = False

                End If
            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the network settings with a fixed series of queries, each with a 3000 ms wait. The
    ''' first empty reply aborts with False, and replies are not checked for their echo. The
    ''' gateway, LAN-display and minus-side queries are sent only when their firmware or mode checks
    ''' pass.
    ''' </summary>
    Private Function LoadIP() As Boolean
        Try

            ' Set first, so demo mode, a cleared gGIVFlag, any empty reply or an exception all
            ' return False.
            LoadIP = False

            If stDemoFlag = True Then Exit Function
            If gGIVFlag = False Then Exit Function

            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 3000)

            Dim Res As String

            Res = mSendMessage("@GIP", True, 3000)
            If Res = "" Then Exit Function

            Res = mSendMessage("@GSB", True, 3000)
            If Res = "" Then Exit Function

            If Is12GSDIFirmVersion() Then
                Res = mSendMessage("@GGW", True, 3000)
                If Res = "" Then Exit Function
            End If

            Res = mSendMessage("@GLP", True, 3000)
            If Res = "" Then Exit Function

            If IsGatewaySuppotFirmwareVersion() Then
                Res = mSendMessage("@GLD,1", True, 3000)
                If Res = "" Then Exit Function
            End If

            Res = mSendMessage("@GCT", True, 3000)
            If Res = "" Then Exit Function

            Res = mSendMessage("@GLM", True, 3000)
            If Res = "" Then Exit Function

            Res = mSendMessage("@G++", True, 3000)
            If Res = "" Then Exit Function

            Res = mSendMessage("@G+R", True, 3000)
            If Res = "" Then Exit Function

            Res = mSendMessage("@G+S", True, 3000)
            If Res = "" Then Exit Function

            If IsEnableLANTransmissionMode Then

                Res = mSendMessage("@G--", True, 3000)
                If Res = "" Then Exit Function

                Res = mSendMessage("@G-R", True, 3000)
                If Res = "" Then Exit Function

                Res = mSendMessage("@G-S", True, 3000)
                If Res = "" Then Exit Function

            End If

            ' A time of 0 leaves STR000 on the status bar until the next message replaces it.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
            LoadIP = True

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try

    End Function


    Private Sub ToolStripMenuIP_Click(sender As Object, e As EventArgs) Handles ToolStripMenuIP.Click

        Try
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub

            If stDemoFlag = False Then
                ' LoadIP serves as the probe here instead of @GPS, so any failed settings read
                ' keeps the dialog closed.
                If LoadIP() = False Then

                    Exit Sub
                End If

                mClose()
                mfrmLedViewClose()
            Else
                Exit Sub
            End If

            With frmIP
                Call .ShowDialog()
                Call .Dispose()
            End With

            If stDemoFlag = False Then
                If mOpen() = False Then
                    Exit Sub
                End If
                mfrmLedViewShow()
            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub ToolStripMenuOption_Click(sender As Object, e As EventArgs) Handles ToolStripMenuOption.Click
        Try

            ' The connection is closed before the password check. A failed check reopens it
            ' before exiting.
            If stDemoFlag = False Then
                mClose()
                mfrmLedViewClose()
            End If

            If CheckPasswardConf() = False Then
                If stDemoFlag = False Then
                    mfrmLedViewShow()
                    mOpen()
                End If
                Exit Sub
            End If

            With frmOptions
                Call .ShowDialog()
                Call .Dispose()

                ' The menu bar and panel are redrawn only when the options dialog has raised its
                ' TASK_OPTION set flag.
                If gSetFlag(TASK_OPTION) = True Then
                    DisplayMenuBar()
                    DisplayMe()
                End If
            End With

            If stDemoFlag = False Then
                mfrmLedViewShow()
                ' Unlike the backup path, the LED view is shown before reconnecting, and the
                ' result of mOpen is not checked.
                mOpen()

            End If
        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no password is configured, or when the verify dialog leaves
    ''' stSetPassWardFlag True. A failed check, or an exception raised by the dialog, leaves False.
    ''' </summary>
    Private Function CheckPasswardConf() As Boolean

        Try
            CheckPasswardConf = False
            Try

                If stPasswardFlag = True Then
                    Call frmPassward.ShowDialog()
                    Call frmPassward.Dispose()
                    If stSetPassWardFlag = False Then
                        Exit Function
                    End If
                End If

                CheckPasswardConf = True

            Catch ex As Exception
                ' Write, not WriteLine, so the message has no trailing newline on the console.
                Console.Write("CheckPasswardConf Error !!!" + ex.Message)
            End Try
        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try
    End Function


End Class

' Shows the front power key state and lets the user switch it on or off. Load marks the task as
' open in gTaskFlag, draws the state from gStatus.FrontPowerKey and starts a timer that polls the
' device with "@GDS" and redraws. The On and Off buttons confirm with the user, then call SendMe,
' which sends "@SDS,<value>", runs a progress bar through timed waits and reopens the connection
' with mClose and mOpen.
Imports System
Imports System.Drawing.Printing
Public Class frmFrontPowerKey
    ''' <summary>
    ''' Is 1 while Load runs and 2 once it ends; the buttons and the timer act only at 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Re-entry guard that keeps a tick from starting while another is still running.
    ''' </summary>
    Dim stTimerFlag As Boolean


    ''' <summary>
    ''' Clears the task flag that Load set.
    ''' </summary>
    Private Sub frmFrontPowerKey_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_FRONT_POWER_KEY) = False
    End Sub

    ''' <summary>
    ''' Zero means off and any other value means on; only the button for the opposite state is
    ''' enabled.
    ''' </summary>
    Private Sub DisplayFrontPowerKey(ByVal pStatus As Integer)
        If pStatus = 0 Then
            lblFrontPowerKey2.Text = My.Resources.STR_OFF()
            lblFrontPowerKey2.ForeColor = Color.Black
            lblFrontPowerKey.BackColor = Color.LightGray
            btnOff.Enabled = False
            btnOn.Enabled = True
        Else
            lblFrontPowerKey2.Text = My.Resources.STR_ON()
            lblFrontPowerKey2.ForeColor = Color.Green
            lblFrontPowerKey.BackColor = Color.LimeGreen
            btnOff.Enabled = True
            btnOn.Enabled = False
        End If
        ' On DALSAVEL-16 the buttons stay disabled whatever the status.
        If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Then
            grpOnOff.Enabled = False
        Else
            grpOnOff.Enabled = True
        End If
    End Sub

    Private Sub frmFrontPowerKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kept off until the display is drawn and LoadFlag reaches 2.
        TimerFrontPower.Enabled = False
        LoadFlag = 1

        gTaskFlag(TASK_FRONT_POWER_KEY) = True
        DisplayFrontPowerKey(gStatus.FrontPowerKey)
        ProgressBar1.Visible = False
        TimerFrontPower.Enabled = True
        LoadFlag = 2

    End Sub

    'Front POWER KEY SETTING
    Private Function SendMe(ByVal pValue As Integer) As Boolean
        Dim stMessage As String
        Dim stResponce As String
        Dim lp As Integer

        ' Success means the reply contains the sent text, e.g. "@SDS,1".
        SendMe = False

        TimerFrontPower.Enabled = False

        ' The stored status takes the requested value before sending, so the display shows it
        ' whatever the reply.
        gStatus.FrontPowerKey = pValue

        stMessage = "@SDS," & pValue
        stResponce = mSendMessage(stMessage, True, 3000)
        If InStr(stResponce, stMessage) <> 0 Then
            SendMe = True
        End If

        DisplayFrontPowerKey(gStatus.FrontPowerKey)

        ProgressBar1.Value = ProgressBar1.Minimum
        ProgressBar1.Visible = True
        For lp = 0 To 9 '10*1
            If ProgressBar1.Maximum > (lp + 1) Then
                ProgressBar1.Value = lp + 1
            End If
            mTime(1)
        Next
        ProgressBar1.Value = ProgressBar1.Maximum
        mTime(3)
        ProgressBar1.Visible = False

        ' gSetFlag(TASK_FRONT_POWER_KEY) is set between mClose and mOpen, and the timer is re-enabled before mOpen.
        mClose()

        gSetFlag(TASK_FRONT_POWER_KEY) = True

        TimerFrontPower.Enabled = True

        mOpen()

    End Function

    Private Sub btnOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOn.Click
        If LoadFlag = 2 Then
            If MsgBox(My.Resources.STR041(), MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' Blocks other input while SendMe waits.
            Me.Enabled = False
            grpOnOff.Enabled = False

            If SendMe(1) Then
                MsgBox(My.Resources.STR042(), MsgBoxStyle.Information)
            End If

            grpOnOff.Enabled = True
            Me.Enabled = True

        End If
    End Sub

    Private Sub btnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOff.Click
        If LoadFlag = 2 Then
            If MsgBox(My.Resources.STR041(), MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            Me.Enabled = False
            grpOnOff.Enabled = False

            ' Unlike btnOn_Click, this redraws again after SendMe returns.
            Dim Status As Boolean = SendMe(0)
            DisplayFrontPowerKey(gStatus.FrontPowerKey)
            If Status = True Then
                MsgBox(My.Resources.STR042(), MsgBoxStyle.Information)
            End If


            grpOnOff.Enabled = True
            Me.Enabled = True

        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFrontPower.Tick
        Dim stMessage As String
        If stTimerFlag = False Then
            stTimerFlag = True
            If LoadFlag = 2 Then
                If gTimeOutFlag = False Then
                    ' On DALSAVEL-16 no query is sent, and the display is only refreshed from gStatus.
                    If InStr(stGIVMachineName, "DALSAVEL-16") = 0 Then
                        stMessage = "@GDS"
                        If InStr(mSendMessage(stMessage, True, 3000), stMessage) = 0 Then
                            ' Clears the guard before the early exit so that later ticks still
                            ' run.
                            stTimerFlag = False
                            Exit Sub
                        End If
                    End If
                    DisplayFrontPowerKey(gStatus.FrontPowerKey)
                End If
            End If
            stTimerFlag = False
        End If
    End Sub

End Class

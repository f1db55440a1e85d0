' Shows the current channel's brightness, red/green/blue contrast and gamma in numeric boxes, and
' sends each edit to the device as a text command. UpdateDisplay detaches the handlers, loads
' values from the global timing arrays, reattaches them, and only then sets LoadFlag to 2, which
' every send path requires. While an Up or Down arrow is held, NumericEventFlag holds back sends,
' and releasing the key sends once. Every send goes through SendOutputCmd, which opens the link,
' checks that the reply echoes the command prefix, closes the link, and raises the output-timing
' edit flag on success.
Imports BRIVIRIOAsideApplicationFramework

Public Class DALSAVEL2SeriesOutputPictureAdjustmentPanel
    ''' <summary>
    ''' Stays 0 while values are being loaded and becomes 2 when the panel is ready;
    ''' NumBrightness_Event, numContrast_Event and numGamma_Event send nothing unless it is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' True while Up or Down is held in any box, so the ValueChanged fired on each step sends
    ''' nothing until KeyUp clears it.
    ''' </summary>
    Dim NumericEventFlag As Boolean

    '---------------------------------------
    Public Sub UpdateDisplay()
        ' LoadFlag is 0 and handlers are detached while values are written, so loading does not
        ' send them back to the device; ValueChanged handlers wired by Handles clauses still fire,
        ' and LoadFlag blocks them.
        LoadFlag = 0
        RemoveEventHandler()
        DisplayMe()
        SetEventHandler()
        LoadFlag = 2
    End Sub

    '---------------------------------------
    '顯示自己的資料在畫面上
    Private Sub DisplayMe()
        Try
            '資料區

            mSetValue(NumBrightness, gOutputTiming(gChannelNo - 1).Brightness)
            mSetValue(NumR, gOutputTiming(gChannelNo - 1).ContrastR)
            mSetValue(NumG, gOutputTiming(gChannelNo - 1).ContrastG)
            mSetValue(NumB, gOutputTiming(gChannelNo - 1).ContrastB)
            ' Gamma comes from gInputTiming in tenths, so a stored 22 shows as 2.2.
            mSetValue(NumGamma, gInputTiming(gChannelNo - 1).Gamma / 10)

        Catch ex As Exception
            Console.WriteLine("DisplayMe Error = " & ex.Message)
        End Try
    End Sub

    '---------------------------------------
    Private Sub SetEventHandler()
        ' Removing first keeps repeated calls from attaching each handler twice.
        RemoveEventHandler()
        '設定
        AddHandler NumBrightness.KeyDown, AddressOf NumBrightness_KeyDown
        AddHandler NumBrightness.KeyUp, AddressOf NumBrightness_KeyUp
        AddHandler NumBrightness.MouseWheel, AddressOf NumBrightness_MouseWheel
        AddHandler NumBrightness.ValueChanged, AddressOf NumBrightness_ValueChanged


        ' The colour and gamma boxes reuse the brightness key and wheel handlers, and KeyUp uses
        ' the sender to pick which value to send.
        AddHandler NumR.KeyDown, AddressOf NumBrightness_KeyDown
        AddHandler NumR.KeyUp, AddressOf NumBrightness_KeyUp
        AddHandler NumR.MouseWheel, AddressOf NumBrightness_MouseWheel
        AddHandler NumR.ValueChanged, AddressOf numContrast_ValueChanged

        AddHandler NumG.KeyDown, AddressOf NumBrightness_KeyDown
        AddHandler NumG.KeyUp, AddressOf NumBrightness_KeyUp
        AddHandler NumG.MouseWheel, AddressOf NumBrightness_MouseWheel
        AddHandler NumG.ValueChanged, AddressOf numContrast_ValueChanged

        AddHandler NumB.KeyDown, AddressOf NumBrightness_KeyDown
        AddHandler NumB.KeyUp, AddressOf NumBrightness_KeyUp
        AddHandler NumB.MouseWheel, AddressOf NumBrightness_MouseWheel
        AddHandler NumB.ValueChanged, AddressOf numContrast_ValueChanged

        AddHandler NumGamma.KeyDown, AddressOf NumBrightness_KeyDown
        AddHandler NumGamma.KeyUp, AddressOf NumBrightness_KeyUp
        AddHandler NumGamma.MouseWheel, AddressOf NumBrightness_MouseWheel
        AddHandler NumGamma.ValueChanged, AddressOf numGamma_ValueChanged
    End Sub

    '------------------------------------------
    Private Sub RemoveEventHandler()
        RemoveHandler NumBrightness.KeyDown, AddressOf NumBrightness_KeyDown
        RemoveHandler NumBrightness.KeyUp, AddressOf NumBrightness_KeyUp
        RemoveHandler NumBrightness.MouseWheel, AddressOf NumBrightness_MouseWheel
        RemoveHandler NumBrightness.ValueChanged, AddressOf NumBrightness_ValueChanged

        RemoveHandler NumR.KeyDown, AddressOf NumBrightness_KeyDown
        RemoveHandler NumR.KeyUp, AddressOf NumBrightness_KeyUp
        RemoveHandler NumR.MouseWheel, AddressOf NumBrightness_MouseWheel
        RemoveHandler NumR.ValueChanged, AddressOf numContrast_ValueChanged

        RemoveHandler NumG.KeyDown, AddressOf NumBrightness_KeyDown
        RemoveHandler NumG.KeyUp, AddressOf NumBrightness_KeyUp
        RemoveHandler NumG.MouseWheel, AddressOf NumBrightness_MouseWheel
        RemoveHandler NumG.ValueChanged, AddressOf numContrast_ValueChanged

        RemoveHandler NumB.KeyDown, AddressOf NumBrightness_KeyDown
        RemoveHandler NumB.KeyUp, AddressOf NumBrightness_KeyUp
        RemoveHandler NumB.MouseWheel, AddressOf NumBrightness_MouseWheel
        RemoveHandler NumB.ValueChanged, AddressOf numContrast_ValueChanged

        RemoveHandler NumGamma.KeyDown, AddressOf NumBrightness_KeyDown
        RemoveHandler NumGamma.KeyUp, AddressOf NumBrightness_KeyUp
        RemoveHandler NumGamma.MouseWheel, AddressOf NumBrightness_MouseWheel
        RemoveHandler NumGamma.ValueChanged, AddressOf numGamma_ValueChanged
    End Sub

    '------------------------------------------
    Private Sub NumBrightness_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NumBrightness.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If
    End Sub

    '------------------------------------------
    Private Sub NumBrightness_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NumBrightness.KeyUp
        ' Releasing the arrow clears the flag and sends the value of the box that was held once.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            If sender Is NumGamma Then
                numGamma_Event()
            ElseIf sender Is NumR Or sender Is NumG Or sender Is NumB Then
                numContrast_Event()
            Else
                NumBrightness_Event()
            End If
        End If
    End Sub

    '------------------------------------------
    Private Sub NumBrightness_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NumBrightness.MouseWheel
        ' Marking the wheel event handled stops the wheel from changing the value.
        DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    '------------------------------------------
    Private Sub NumBrightness_ValueChanged(sender As Object, e As EventArgs) Handles NumBrightness.ValueChanged
        NumBrightness_Event()
    End Sub

    '------------------------------------------
    Private Sub NumBrightness_Event()
        If (LoadFlag = 2) And (NumericEventFlag = False) Then
            ' Nothing is sent when the box already matches the stored value. The box is disabled
            ' during the send and selected again afterwards.
            If NumBrightness.Value <> gOutputTiming(gChannelNo - 1).Brightness Then
                '執行同動作
                NumBrightness.Enabled = False
                SendOutBrightness()
                NumBrightness.Enabled = True
                NumBrightness.Select()
            End If
        End If
    End Sub

    '------------------------------------------
    Private Sub numContrast_ValueChanged(sender As Object, e As EventArgs)
        numContrast_Event()
        ' Disabling the three boxes during a send can move focus off them, so the box that changed
        ' is selected again.
        CType(sender, NumericUpDown).Select()
    End Sub

    '------------------------------------------
    Private Sub numContrast_Event()
        If (LoadFlag = 2) And (NumericEventFlag = False) Then
            ' If any one colour differs, all three go out together in one command.
            If NumR.Value <> gOutputTiming(gChannelNo - 1).ContrastR Or NumG.Value <> gOutputTiming(gChannelNo - 1).ContrastG Or NumB.Value <> gOutputTiming(gChannelNo - 1).ContrastB Then
                '執行同動作
                NumR.Enabled = False
                NumG.Enabled = False
                NumB.Enabled = False
                SendOutContrast()
                NumR.Enabled = True
                NumG.Enabled = True
                NumB.Enabled = True
            End If
        End If
    End Sub

    '------------------------------------------
    Private Function SendOutContrast() As Boolean
        Dim CDA As Boolean = False
        Dim wCmd As String
        ' For example, channel 1 with R=50, G=60 and B=70 gives "@SOC,1,50,60,70".
        wCmd = "@SOC" & "," & CStr(gChannelNo) & "," & CStr(NumR.Value) & "," & CStr(NumG.Value) & "," & CStr(NumB.Value)
        CDA = SendOutputCmd(wCmd)
        Return CDA
    End Function

    '------------------------------------------
    Private Function SendOutBrightness() As Boolean
        Dim CDA As Boolean = False
        Dim wCmd As String
        Dim wValue As Integer = CInt(NumBrightness.Value)
        ' For example, channel 2 with brightness 50 gives "@SOB,2,50".
        wCmd = "@SOB" & "," & CStr(gChannelNo) & "," & CStr(wValue)
        CDA = SendOutputCmd(wCmd)
        Return CDA
    End Function

    '------------------------------------------
    Private Sub numGamma_ValueChanged(sender As Object, e As EventArgs)
        numGamma_Event()
    End Sub

    '------------------------------------------
    Private Sub numGamma_Event()
        If (LoadFlag = 2) And (NumericEventFlag = False) Then
            ' Both sides are compared in tenths: a box showing 2.2 becomes 22.
            If CInt(NumGamma.Value * 10) <> gInputTiming(gChannelNo - 1).Gamma Then
                NumGamma.Enabled = False
                SendOutGamma()
                NumGamma.Enabled = True
                NumGamma.Select()

            End If
        End If
    End Sub

    '------------------------------------------
    Private Function SendOutGamma() As Boolean
        Dim CDA As Boolean = False
        Dim wCmd As String
        ' For example, 2.2 on channel 1 sends "@SGM,1,22".
        Dim wValue As Integer = CInt(NumGamma.Value * 10)
        wCmd = "@SGM" & "," & CStr(gChannelNo) & "," & CStr(wValue)

        CDA = SendOutputCmd(wCmd)
        Return CDA
    End Function

    ' -----------------------------------------
    '傳送
    '並且檢查
    Private Function SendOutputCmd(wMsg As String) As Boolean
        ' Returns False if the link fails to open, the reply does not match, or an exception
        ' occurs.
        Dim CDA As Boolean = False
        Try
            If mOpen() = True Then

                ' InStr returns non-zero only when the reply's first four characters contain the
                ' command's four-character prefix, such as "@SOB". Anything else, including an
                ' empty reply, counts as no answer.
                If InStr(Mid(mSendMessage(wMsg, True, 3000), 1, 4), Mid(wMsg, 1, 4)) = 0 Then
                    '未收到回應
                    mClose()
                    Return CDA
                Else
                    mClose()

                End If
                ' gSetFlag(TASK_OUTPUTTIMING_EDIT) is set only after an acknowledged send.
                gSetFlag(TASK_OUTPUTTIMING_EDIT) = True
                CDA = True
            End If
        Catch ex As Exception
            ' The exception is logged and CDA stays False.
            Console.Write("SendOutputCmd Error!:" & ex.Message & vbCrLf)
        End Try
        Return CDA
    End Function

    Private Sub DALSAVEL2SeriesOutputPictureAdjustmentPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

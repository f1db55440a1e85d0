' Edits one video input channel's picture settings (position, size, aspect, RGB contrast,
' brightness, gamma, sharpness, hue and saturation) and sends each change to the device as soon as
' it settles. Load fills the controls from gInputTiming for channel gChannelNo, then sets LoadFlag
' to 2, which every change handler requires before it sends. Each value box follows one pattern:
' KeyDown on Up or Down holds sends back through NumericEventFlag, and KeyUp or ValueChanged calls
' its _Event method. That method skips unchanged values, disables the box, sends through a Send
' method and SendInputCmd, then re-enables it. A 200 ms timer polls the input signal status into
' the status strip.
Option Strict Off
Option Explicit On

Public Class frmVideoInputTimingEdit

#Region "フィールド"
    ''' <summary>
    ''' 0 while the form loads and 2 once the controls are filled. Handlers exit on any other value,
    ''' so filling the controls sends nothing.
    ''' </summary>
    Private LoadFlag As Integer
    Private previousValue As String
    Private DiffFlag As Boolean
    ''' <summary>
    ''' True while the aspect drop-down list is open, so browsing its items sends nothing until the
    ''' list closes.
    ''' </summary>
    Private DropOpenFlag As Boolean
    ''' <summary>
    ''' True while Up or Down is held on a value box. ValueChanged then sends nothing, and KeyUp
    ''' sends the final value once.
    ''' </summary>
    Private NumericEventFlag As Boolean
    Private PressKey As Keys
    ''' <summary>
    ''' Guards Timer1_Event, so a tick that arrives while an earlier poll is still running returns
    ''' at once.
    ''' </summary>
    Private TimerEventFlag As Boolean
    ''' <summary>
    ''' Counts ticks since the timer started and is never reset, so polling begins on the fifth tick
    ''' and then runs on every tick.
    ''' </summary>
    Private TimerEventCount As Integer
#End Region


#Region "キーメッセージ"
    ''' <summary>Returnキーが押されたときにTabキーの処理を行い、他の時はBaseのメソッド呼び出し</summary>
    <System.Security.Permissions.UIPermissionAttribute(System.Security.Permissions.SecurityAction.Demand,
Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' アクティブコントロールへの参照を取得
        Dim selectedControl As Control = Me.ActiveControl

        ' Any exception is swallowed, and the function then returns False, so the key counts as
        ' unprocessed.
        Try
            If selectedControl Is Nothing Then
                System.Console.WriteLine("現在アクティブなコントロールはありません。")
            Else
                System.Console.WriteLine("現在アクティブなコントロールは、{0}です。", selectedControl.Name)

                ' アクティブコントロールがボタンであればスルーして標準処理を行なう
                If selectedControl.GetType Is GetType(Button) Then
                    ' Only a control whose exact type is Button gets here, and a class derived
                    ' from Button does not match. Enter then reaches the base handling, so it
                    ' clicks the button instead of moving focus.
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            End If

            ' Returnキーが押された場合でCTRLキー、Altキーが押されていない場合
            If (keyData And Keys.KeyCode) = Keys.Return AndAlso
            (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                ' Tabキーが押されたことにする(SHIFTが押されていればShift＋Tab)
                Call Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' ProcessTabKey gets True (forward) when Shift is absent, so Enter moves forward
                ' and Shift+Enter moves back. Returning True ends handling of the key.
                Return True
            End If

            Return MyBase.ProcessDialogKey(keyData)    '上記以外の場合は通常通りの処理
        Catch ex As Exception
        End Try



    End Function

#End Region

    ''' <summary>
    ''' Fills every control from the stored settings of the current channel. It is called only from
    ''' Load while LoadFlag is 0, so the ValueChanged events it raises send nothing.
    ''' </summary>
    Private Sub DisplayMe()
        Try
            ' Ranges and visibility are set before any value, so the brightness value is assigned
            ' within the range of the connected series.
            ChangeLimitToControls()
            VisibleChangeToControls()

            'IN信号情報取得
            GetCommandSend(gChannelNo, "@GIS,", "0", 3000)

            ' gInputTiming is indexed from zero, hence gChannelNo - 1. The same index is used by
            ' every handler below.
            mSetValue(numHPosition, gInputTiming(gChannelNo - 1).H_POS)                                '横位置
            mSetValue(NumHSize, gInputTiming(gChannelNo - 1).H_SIZE)                                    '横幅サイズ
            mSetValue(NumVPosition, gInputTiming(gChannelNo - 1).V_POS)                                 '縦位置
            mSetValue(NumVSize, gInputTiming(gChannelNo - 1).V_SIZE)                                    '縦幅サイズ
            ' The stored aspect value is used directly as the list index, and SendAspect sends the
            ' index back, so the list order and the stored aspect values must match.
            cmbAspect.SelectedIndex = gInputTiming(gChannelNo - 1).Aspect                               'アスペクト
            mSetValue(NumR, gInputTiming(gChannelNo - 1).ContrastR)                                     'コントラスト
            mSetValue(NumG, gInputTiming(gChannelNo - 1).ContrastG)                                     'コントラスト
            mSetValue(NumB, gInputTiming(gChannelNo - 1).ContrastB)                                     'コントラスト
            mSetValue(NumBrightness, gInputTiming(gChannelNo - 1).Brightness)                           '輝度
            ' Gamma is stored in tenths and shown as a decimal: a stored 22 shows as 2.2.
            ' SendGamma multiplies by 10 again.
            mSetValue(NumGamma, gInputTiming(gChannelNo - 1).Gamma / 10)                                'ガンマ
            mSetValue(NumFilter, gInputTiming(gChannelNo - 1).Sharpness)                                'シャープネス
            mSetValue(NumHue, gInputTiming(gChannelNo - 1).Hue)                                         '色相
            mSetValue(NumSaturation, gInputTiming(gChannelNo - 1).Saturation)                           '彩度
        Catch ex As Exception
            ' A failure here leaves the remaining controls at their designer values and is only
            ' written to the console.
            Console.WriteLine("DisplayMe Error = " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Selects all the text of the active value box on entry, so typing replaces it. It treats the
    ''' second child control of the active control as a TextBox. It does nothing during load, and
    ''' any failure is ignored.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Undoes what Load and Timer_Initiarize set up: it clears this form's task flag and calls
    ''' mClose to match the mOpen done when the timer started.
    ''' </summary>
    Private Sub frmVideoInputTimingEdit_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_INPUTTIMING_EDIT) = False
        mClose()

    End Sub
    ''' <summary>
    ''' Order matters. LoadFlag stays 0 through DisplayMe, so filling the controls sends nothing,
    ''' and it becomes 2 only after the timer is running.
    ''' </summary>
    Private Sub frmVideoInputDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadFlag = 0
        ' The window title is the input label resource followed by the channel number.
        Me.Text = My.Resources.STR_IN & " " & gChannelNo
        gTaskFlag(TASK_INPUTTIMING_EDIT) = True
        ' Starts False for this form and becomes True in SendInputCmd after the first command
        ' whose text the reply echoes.
        gSetFlag(TASK_INPUTTIMING_EDIT) = False
        DisplayMe()

        Timer_Initiarize()

        ' Cleared so that the first change after load is not held back by a flag left set.
        NumericEventFlag = False
        LoadFlag = 2

    End Sub
    ''' <summary>
    ''' The tick work is attached here with AddHandler. mOpen is called before the timer starts, and
    ''' the Disposed handler calls mClose.
    ''' </summary>
    Private Sub Timer_Initiarize()
        AddHandler Timer1.Tick, AddressOf Timer1_Event
        mOpen()
        Timer1.Interval = 200
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Polls the input signal status and shows an error in the status strip when the channel
    ''' reports "N".
    ''' </summary>
    Private Sub Timer1_Event()

        ' Entering a tick sets the flag, and the last line clears it, so overlapping ticks skip
        ' the poll.
        If TimerEventFlag Then Exit Sub
        TimerEventFlag = True

        TimerEventCount = TimerEventCount + 1

        ' At a 200 ms interval the first poll comes on the fifth tick, about one second after
        ' load. Because the count keeps growing, each later tick polls as well.
        If TimerEventCount >= 5 Then
            '待機
            GetCommandSend(gChannelNo, "@GIS,", "0", 3000)
            ' The strip is updated only when the poll did not time out. After a timeout, the
            ' previous text stays.
            If gTimeOutFlag = False Then
                ' A Status1 of "N" for this channel shows the signal error text in red. Any other
                ' value clears the text.
                If gStatus.Input(gChannelNo - 1).Status1 = "N" Then
                    InputTimingStrip.ForeColor = System.Drawing.Color.Red
                    InputTimingStrip.Text = My.Resources.STR_SignalError
                Else
                    InputTimingStrip.Text = ""
                    InputTimingStrip.Refresh()
                End If
            End If
        End If

        TimerEventFlag = False
    End Sub

#Region "横補正値"
    ''' <summary>
    ''' Only the horizontal position box is wired to select-all on entry.
    ''' </summary>
    Private Sub numSignalCheck_Enter(sender As Object, e As EventArgs) Handles numHPosition.Enter
        ' NumericUpDown 1項目あたりの処理
        MyControlSelect_Enter()

    End Sub
    ''' <summary>
    ''' Holding Up or Down repeats ValueChanged, and this flag makes numHPosition_Event ignore those
    ''' intermediate steps.
    ''' </summary>
    Private Sub numHPosition_KeyDown(sender As Object, e As KeyEventArgs) Handles numHPosition.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub numHPosition_KeyUp(sender As Object, e As KeyEventArgs) Handles numHPosition.KeyUp

        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ' On release the flag is cleared first, so the value reached is sent exactly once.
            NumericEventFlag = False
            numHPosition_Event()
        End If

    End Sub
    Private Sub numSignalCheck_LostFocus(sender As Object, e As EventArgs) Handles numHPosition.LostFocus
        mNumericUpDownLostFocus(numHPosition)
    End Sub
    ''' <summary>
    ''' OK only closes the form, because each value was already sent when it changed. It is ignored
    ''' until load completes.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If LoadFlag <> 2 Then
            Exit Sub
        Else
            Me.Close()
        End If

    End Sub
    Private Function SendPosition() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim HPos As Integer
        Dim VPos As Integer

        HPos = numHPosition.Value
        VPos = NumVPosition.Value
        wMsg = "@SPI," & gChannelNo & "," & HPos & "," & VPos

        ret = SendInputCmd(wMsg)
        Return ret

    End Function


    ''' <summary>
    ''' Marking the wheel event handled stops the wheel from changing the value. Values then change
    ''' only by keys, typing or the arrow buttons.
    ''' </summary>
    Private Sub numHPosition_MouseWheel(sender As Object, e As MouseEventArgs) Handles numHPosition.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub numHPosition_ValueChanged(sender As Object, e As EventArgs) Handles numHPosition.ValueChanged
        numHPosition_Event()
    End Sub
    ''' <summary>
    ''' Shared by ValueChanged and KeyUp. It sends only after load, only when no arrow key is held,
    ''' and only when the value differs from the stored H_POS.
    ''' </summary>
    Private Sub numHPosition_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If numHPosition.Value = gInputTiming(gChannelNo - 1).H_POS Then Exit Sub

        Try
            'タイムアウトコントロール
            numHPosition.Enabled = False
            ' ParamLimitInput decides whether this value is allowed for the channel. If not, the
            ' box is set back to H_POS, and the ValueChanged this raises exits at the equality
            ' check, so nothing is sent.
            If ParamLimitInput(numHPosition, gChannelNo - 1, numHPosition.Value) = True Then
                If SendPosition() = False Then
                    ' A failed send goes to ToolStripInputTimingEdit, and the box keeps the new
                    ' value.
                    ToolStripInputTimingEdit()
                End If
            Else
                'リミット以上
                numHPosition.Value = gInputTiming(gChannelNo - 1).H_POS
            End If
        Catch ex As Exception
            ' Exceptions are dropped so that execution always reaches the re-enable below.
            Console.Write("")
        End Try
        ' The box is re-enabled and re-selected because disabling it during the send can move
        ' focus away.
        numHPosition.Enabled = True
        numHPosition.Select()

    End Sub

#End Region
#Region "縦補正値"
    Private Sub NumVPosition_KeyDown(sender As Object, e As KeyEventArgs) Handles NumVPosition.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumVPosition_KeyUp(sender As Object, e As KeyEventArgs) Handles NumVPosition.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumVPosition_Event()
        End If
    End Sub

    Private Sub NumVPosition_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumVPosition.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumVPosition_ValueChanged(sender As Object, e As EventArgs) Handles NumVPosition.ValueChanged
        NumVPosition_Event()
    End Sub
    ''' <summary>
    ''' Same steps as numHPosition_Event, compared against the stored V_POS. SendPosition also sends
    ''' the current horizontal value.
    ''' </summary>
    Private Sub NumVPosition_Event()

        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumVPosition.Value = gInputTiming(gChannelNo - 1).V_POS Then Exit Sub

        'タイムアウトコントロール
        NumVPosition.Enabled = False
        If ParamLimitInput(NumVPosition, gChannelNo - 1, NumVPosition.Value) = True Then
            If SendPosition() = False Then
                ToolStripInputTimingEdit()
            End If
        Else
            'リミット以上
            NumVPosition.Value = gInputTiming(gChannelNo - 1).V_POS
        End If
        NumVPosition.Enabled = True
        NumVPosition.Select()
    End Sub

#End Region

#Region "横幅サイズ"
    Private Function SendSize() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim HSize As Integer
        Dim VSize As Integer

        HSize = NumHSize.Value
        VSize = NumVSize.Value
        wMsg = "@SSI," & gChannelNo & "," & HSize & "," & VSize
        ret = SendInputCmd(wMsg)
        Return ret

    End Function
    Private Sub NumHSize_KeyDown(sender As Object, e As KeyEventArgs) Handles NumHSize.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumHSize_KeyUp(sender As Object, e As KeyEventArgs) Handles NumHSize.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            PressKey = e.KeyCode
            NumHSize_Event()
        End If
    End Sub
    Private Sub NumHSize_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumHSize.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumHSize_ValueChanged(sender As Object, e As EventArgs) Handles NumHSize.ValueChanged
        NumHSize_Event()
    End Sub
    ''' <summary>
    ''' Same steps as numHPosition_Event, checked against H_SIZE and sent through SendSize.
    ''' </summary>
    Private Sub NumHSize_Event()

        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumHSize.Value = gInputTiming(gChannelNo - 1).H_SIZE Then Exit Sub

        'タイムアウトコントロール
        NumHSize.Enabled = False
        If ParamLimitInput(NumHSize, gChannelNo - 1, NumHSize.Value) = True Then
            If SendSize() = False Then
                ToolStripInputTimingEdit()
            End If
        Else
            'リミット以上
            NumHSize.Value = gInputTiming(gChannelNo - 1).H_SIZE
        End If
        NumHSize.Enabled = True
        NumHSize.Select()

    End Sub
#End Region
#Region "縦幅サイズ"
    Private Sub NumVSize_KeyDown(sender As Object, e As KeyEventArgs) Handles NumVSize.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumVSize_KeyUp(sender As Object, e As KeyEventArgs) Handles NumVSize.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumVSize_Event()
        End If

    End Sub
    Private Sub NumVSize_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumVSize.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumVSize_ValueChanged(sender As Object, e As EventArgs) Handles NumVSize.ValueChanged
        NumVSize_Event()
    End Sub

    ''' <summary>
    ''' Same steps as NumHSize_Event, checked against V_SIZE. ParamLimitInput can revert the box to
    ''' the stored height.
    ''' </summary>
    Private Sub NumVSize_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumVSize.Value = gInputTiming(gChannelNo - 1).V_SIZE Then Exit Sub

        'タイムアウトコントロール
        NumVSize.Enabled = False
        If ParamLimitInput(NumVSize, gChannelNo - 1, NumVSize.Value) = True Then
            If SendSize() = False Then
                ToolStripInputTimingEdit()
            End If
        Else
            'リミット以上
            NumVSize.Value = gInputTiming(gChannelNo - 1).V_SIZE
        End If
        NumVSize.Enabled = True
        NumVSize.Select()

    End Sub


#End Region

#Region "アスペクト"
    ''' <summary>
    ''' The selected index itself is the aspect value sent.
    ''' </summary>
    Private Function SendAspect() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Aspect As Integer

        Aspect = cmbAspect.SelectedIndex
        wMsg = "@SAP," & gChannelNo & "," & Aspect
        ret = SendInputCmd(wMsg)
        Return ret

    End Function
    ''' <summary>
    ''' Set when the list opens, so SelectedIndexChanged waits for the list to close.
    ''' </summary>
    Private Sub cmbAspect_DropDown(sender As Object, e As EventArgs) Handles cmbAspect.DropDown
        DropOpenFlag = True
    End Sub
    'コンボボックスが閉じたときの処理
    Private Sub cmbAspect_DropDownClosed(sender As Object, e As EventArgs) Handles cmbAspect.DropDownClosed
        ' Closing the list after load sends the selected index with no comparison to the stored
        ' aspect, so even an unchanged choice is sent.
        If LoadFlag <> 2 Then Exit Sub
        DropOpenFlag = False
        If SendAspect() = False Then
            ToolStripInputTimingEdit()
        End If
    End Sub
    Private Sub cmbAspect_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbAspect.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Handles selection changes made while the list is closed, such as arrow keys on the box.
    ''' While the list is open, sending waits for DropDownClosed.
    ''' </summary>
    Private Sub cmbAspect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAspect.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        If DropOpenFlag = True Then Exit Sub
        If cmbAspect.SelectedIndex = gInputTiming(gChannelNo - 1).Aspect Then Exit Sub

        'タイムアウトコントロール
        cmbAspect.Enabled = False
        If SendAspect() = False Then
            ToolStripInputTimingEdit()
        End If

        cmbAspect.Enabled = True
        cmbAspect.Select()
    End Sub




#End Region

#Region "コントラスト"
    Private Function SendContrast() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim ContrastR As Integer
        Dim ContrastG As Integer
        Dim ContrastB As Integer

        ContrastR = NumR.Value
        ContrastG = NumG.Value
        ContrastB = NumB.Value
        wMsg = "@SIC," & gChannelNo & "," & ContrastR & "," & ContrastG & "," & ContrastB
        ret = SendInputCmd(wMsg)
        Return ret

    End Function


    Private Sub NumR_KeyDown(sender As Object, e As KeyEventArgs) Handles NumR.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumR_KeyUp(sender As Object, e As KeyEventArgs) Handles NumR.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumR_Event()
        End If

    End Sub
    Private Sub NumR_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumR.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub NumR_ValueChanged(sender As Object, e As EventArgs) Handles NumR.ValueChanged
        NumR_Event()
    End Sub

    ''' <summary>
    ''' Contrast boxes send without a ParamLimitInput check, so the box's own range is their only
    ''' bound.
    ''' </summary>
    Private Sub NumR_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumR.Value = gInputTiming(gChannelNo - 1).ContrastR Then Exit Sub

        'タイムアウトコントロール
        NumR.Enabled = False
        If SendContrast() = False Then
            ToolStripInputTimingEdit()
        End If
        NumR.Enabled = True
        NumR.Select()

    End Sub


#End Region

#Region "コントラスト"

    Private Sub NumG_KeyDown(sender As Object, e As KeyEventArgs) Handles NumG.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumG_KeyUp(sender As Object, e As KeyEventArgs) Handles NumG.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumG_Event()
        End If

    End Sub

    Private Sub NumG_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumG.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub NumG_ValueChanged(sender As Object, e As EventArgs) Handles NumG.ValueChanged
        NumG_Event()
    End Sub

    ''' <summary>
    ''' Same as NumR_Event for the green component; SendContrast sends all three values.
    ''' </summary>
    Private Sub NumG_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumG.Value = gInputTiming(gChannelNo - 1).ContrastG Then Exit Sub

        'タイムアウトコントロール
        NumG.Enabled = False
        If SendContrast() = False Then
            ToolStripInputTimingEdit()
        End If
        NumG.Enabled = True
        NumG.Select()

    End Sub


#End Region

#Region "コントラスト"
    Private Sub NumB_KeyDown(sender As Object, e As KeyEventArgs) Handles NumB.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If
    End Sub
    Private Sub NumB_KeyUp(sender As Object, e As KeyEventArgs) Handles NumB.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumB_Event()
        End If
    End Sub
    Private Sub NumB_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumB.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumB_ValueChanged(sender As Object, e As EventArgs) Handles NumB.ValueChanged
        NumB_Event()
    End Sub

    ''' <summary>
    ''' Same as NumR_Event for the blue component; SendContrast sends all three values.
    ''' </summary>
    Private Sub NumB_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumB.Value = gInputTiming(gChannelNo - 1).ContrastB Then Exit Sub

        'タイムアウトコントロール
        NumB.Enabled = False
        If SendContrast() = False Then
            ToolStripInputTimingEdit()
        End If
        NumB.Enabled = True
        NumB.Select()
    End Sub
#End Region

#Region "輝度"

    ''' <summary>
    ''' The allowed brightness range depends on the series and is set in ChangeLimitToControls.
    ''' </summary>
    Private Function SendBrightness() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Brightness As Integer

        Brightness = NumBrightness.Value
        wMsg = "@SIB," & gChannelNo & "," & Brightness
        ret = SendInputCmd(wMsg)
        Return ret

    End Function


    Private Sub NumBrightness_KeyDown(sender As Object, e As KeyEventArgs) Handles NumBrightness.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumBrightness_KeyUp(sender As Object, e As KeyEventArgs) Handles NumBrightness.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumBrightness_Event()
        End If

    End Sub
    Private Sub NumBrightness_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumBrightness.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumBrightness_ValueChanged(sender As Object, e As EventArgs) Handles NumBrightness.ValueChanged
        NumBrightness_Event()
    End Sub
    ''' <summary>
    ''' Compared with the stored Brightness, so a value that returns to the stored one is not sent.
    ''' </summary>
    Private Sub NumBrightness_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumBrightness.Value = gInputTiming(gChannelNo - 1).Brightness Then Exit Sub

        'タイムアウトコントロール
        NumBrightness.Enabled = False
        If SendBrightness() = False Then
            ToolStripInputTimingEdit()
        End If

        NumBrightness.Enabled = True
        NumBrightness.Select()

    End Sub

#End Region

#Region "ガンマ"
    Private Function SendGamma() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Gamma As Integer

        ' NumGamma shows tenths, so 2.2 becomes 22. The Decimal product is converted to Integer on
        ' assignment.
        Gamma = NumGamma.Value * 10
        wMsg = "@SGM," & gChannelNo & "," & Gamma
        ret = SendInputCmd(wMsg)
        Return ret

    End Function


    Private Sub NumGamma_KeyDown(sender As Object, e As KeyEventArgs) Handles NumGamma.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumGamma_KeyUp(sender As Object, e As KeyEventArgs) Handles NumGamma.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumGamma_Event()
        End If

    End Sub
    Private Sub NumGamma_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumGamma.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumGamma_ValueChanged(sender As Object, e As EventArgs) Handles NumGamma.ValueChanged
        NumGamma_Event()
    End Sub

    Private Sub NumGamma_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        ' The comparison is made in stored tenths: a shown 2.2 becomes 22 and matches a stored 22,
        ' so nothing is sent.
        If CType(NumGamma.Value * 10, Single) = gInputTiming(gChannelNo - 1).Gamma Then Exit Sub

        'タイムアウトコントロール
        NumGamma.Enabled = False
        If SendGamma() = False Then
            Call ToolStripInputTimingEdit()
        End If

        NumGamma.Enabled = True
        NumGamma.Select()

    End Sub

#End Region

#Region "シャープネス"
    Private Function SendFilter() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Filter As Integer

        Filter = NumFilter.Value
        wMsg = "@SFL," & gChannelNo & "," & Filter
        ret = SendInputCmd(wMsg)
        Return ret

    End Function
    Private Sub NumFilter_KeyDown(sender As Object, e As KeyEventArgs) Handles NumFilter.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumFilter_KeyUp(sender As Object, e As KeyEventArgs) Handles NumFilter.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumFilter_Event()
        End If

    End Sub
    Private Sub NumFilter_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumFilter.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumFilter_ValueChanged(sender As Object, e As EventArgs) Handles NumFilter.ValueChanged
        NumFilter_Event()
    End Sub
    Private Sub NumFilter_Event()
        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumFilter.Value = gInputTiming(gChannelNo - 1).Sharpness Then Exit Sub

        'タイムアウトコントロール
        NumFilter.Enabled = False
        If SendFilter() = False Then
            Call ToolStripInputTimingEdit()
        End If
        NumFilter.Enabled = True
        NumFilter.Select()
    End Sub

#End Region

#Region "色相"
    Private Function SendHue() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Hue As Integer

        Hue = NumHue.Value
        wMsg = "@SHU," & gChannelNo & "," & Hue
        ret = SendInputCmd(wMsg)
        Return ret

    End Function

    Private Sub NumHue_KeyDown(sender As Object, e As KeyEventArgs) Handles NumHue.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If

    End Sub
    Private Sub NumHue_KeyUp(sender As Object, e As KeyEventArgs) Handles NumHue.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumHue_Event()
        End If

    End Sub
    Private Sub NumHue_MouseUp(sender As Object, e As MouseEventArgs) Handles NumHue.MouseUp

    End Sub
    Private Sub NumHue_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumHue.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub NumHue_ValueChanged(sender As Object, e As EventArgs) Handles NumHue.ValueChanged
        NumHue_Event()
    End Sub

    Private Sub NumHue_Event()

        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumHue.Value = gInputTiming(gChannelNo - 1).Hue Then Exit Sub

        'タイムアウトコントロール
        NumHue.Enabled = False
        If SendHue() = False Then
            Call ToolStripInputTimingEdit()
        End If
        NumHue.Enabled = True
        NumHue.Select()
    End Sub


#End Region

#Region "彩度"

    Private Function SendSaturation() As Boolean
        Dim ret As Boolean = False
        Dim wMsg As String
        Dim Saturation As Integer

        Saturation = NumSaturation.Value
        ' The command name depends on IsDALSAVEL2Series: "@SST," when it returns True and "@SSR,"
        ' otherwise. The channel and value follow in the same way in both cases.
        wMsg = IIf(IsDALSAVEL2Series(), "@SST,", "@SSR,") & gChannelNo & "," & Saturation
        ret = SendInputCmd(wMsg)
        Return ret

    End Function

    Private Sub NumSaturation_KeyDown(sender As Object, e As KeyEventArgs) Handles NumSaturation.KeyDown

        'キー押下(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = True
        End If
    End Sub
    Private Sub NumSaturation_KeyUp(sender As Object, e As KeyEventArgs) Handles NumSaturation.KeyUp
        'キー離した(DOWN,UP)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            NumericEventFlag = False
            NumSaturation_Event()
        End If

    End Sub
    Private Sub NumSaturation_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSaturation.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub NumSaturation_ValueChanged(sender As Object, e As EventArgs) Handles NumSaturation.ValueChanged
        NumSaturation_Event()
    End Sub

    Private Sub NumSaturation_Event()

        If LoadFlag <> 2 Then Exit Sub
        If NumericEventFlag = True Then Exit Sub
        If NumSaturation.Value = gInputTiming(gChannelNo - 1).Saturation Then Exit Sub

        'タイムアウトコントロール
        NumSaturation.Enabled = False
        If SendSaturation() = False Then
            Call ToolStripInputTimingEdit()
        End If
        NumSaturation.Enabled = True
        NumSaturation.Select()
    End Sub
#End Region

#Region "入力信号情報送信"
    ''' <summary>
    ''' Opens the connection for each command and sends with a 3000 timeout. The send counts as done
    ''' only when the reply contains the exact text that was sent, and success also sets this form's
    ''' gSetFlag.
    ''' </summary>
    Private Function SendInputCmd(ByVal wMsg As String) As Boolean
        Dim ret As Boolean = False
        Dim str_grep As String

        Try
            If mOpen() = False Then
                ' Exit Function leaves the return value at its default, False.
                Exit Function
            End If

            str_grep = mSendMessage(wMsg, True, 3000)

            ' InStr returns 0 when the sent text is not in the reply. For example, "@SIB,1,100"
            ' succeeds only if the reply includes "@SIB,1,100".
            If InStr(str_grep, wMsg) = 0 Then
                mClose()
                Exit Function
            End If

            ' mClose runs on every path: success, mismatch and exception.
            mClose()
        Catch ex As Exception
            Console.Write("SendInputCmd Error!:" & ex.Message & vbCrLf)
            mClose()
            Return False
        End Try
        ' Reached only when the reply echoed the command.
        gSetFlag(TASK_INPUTTIMING_EDIT) = True
        ret = True
        Return ret

    End Function
#End Region

    ''' <summary>
    ''' DALSAVEL2 brightness runs from 0 to 200. Other series keep the 80–120 range set in the designer.
    ''' </summary>
    Private Sub ChangeLimitToControls()
        ' Runs while LoadFlag is 0, so any value change caused by the new range triggers no send.
        If IsDALSAVEL2Series() Then
            NumBrightness.Maximum = 200
            NumBrightness.Minimum = 0
        Else
            NumBrightness.Maximum = 120
            NumBrightness.Minimum = 80
        End If

    End Sub
    ''' <summary>
    ''' Gamma is hidden on DALSAVEL2. Its box still receives the stored value.
    ''' </summary>
    Private Sub VisibleChangeToControls()
        ' Called from DisplayMe after ChangeLimitToControls and before any value is set.
        If IsDALSAVEL2Series() Then
            Label15.Visible = False
            NumGamma.Visible = False
        Else
            Label15.Visible = True
            NumGamma.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Left empty. The tick work is done in Timer1_Event, which Timer_Initiarize attaches to the
    ''' same Tick event.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub
End Class

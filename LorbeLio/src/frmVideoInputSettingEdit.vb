' Edits the input settings of the channel in gChannelNo. Load fills the controls from gInput and
' gStatus, shows or hides panels by the type reported for the channel's group of four, and only
' then sets LoadFlag to 2. Every change handler checks LoadFlag, so filling the form never marks
' it dirty, while each later user edit raises DiffFlag through mSetDiffFlag. Apply and OK validate
' the SDI audio group and call SaveMe, which sends one echoed command per enabled setting and
' stops at the first reply that does not echo it. Which settings are sent follows the same Enabled
' and type checks that DisplayMe, ChangeVisibleControls and IfNeededInvalidControl applied when
' building the screen.
Imports BRIVIRIOAsideApplicationFramework
Public Class frmVideoInputSettingEdit

    ''' <summary>
    ''' Is 0 while Load runs and 2 once the controls are filled. Handlers and buttons do nothing
    ''' until it is 2, so values set by DisplayMe are not taken as user edits.
    ''' </summary>
    Private LoadFlag As Integer
    Private previousValue As String
    ''' <summary>
    ''' True when there are unsaved edits. It is set through mSetDiffFlag and cleared through
    ''' mClearDiffFlag after load and after a successful save. btnFOK_Click uses it to decide
    ''' whether to ask before saving.
    ''' </summary>
    Private DiffFlag As Boolean

    Private _ControlDisplayAdapter As ControlDisplayAdapter = new ControlDisplayAdapter

    Private Property ControlDisplayAdapter As ControlDisplayAdapter
        Get
            Return _ControlDisplayAdapter
        End Get
        Set(value As ControlDisplayAdapter)
            _ControlDisplayAdapter = value
        End Set
    End Property

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Dim CurrentControl As Control

        CurrentControl = ActiveControl    'CurrentControlに現在フォーカスのあるコントロールがセットされる()

        ' An Exception is thrown when the Active Control is set to Nothing
        '  causing the clicking of the Button to do nothing.
        Try
            If CurrentControl IsNot Nothing Then

                Console.WriteLine("現在アクティブなコントロールは、{0}です。", CurrentControl.Name)

                If CurrentControl.GetType IsNot GetType(Button) Then
                    ' User hit Enter in a TextBox or NumericUpDown.
                Else
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Masking with Keys.KeyCode strips the modifiers, so Shift+Enter still matches here.
            ' For example, Shift+Enter gives ProcessTabKey(False) and moves focus to the previous
            ' control.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Turn the Enter key into the Tab key
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Copies the stored settings of channel gChannelNo from gInput into the controls. A stored
    ''' value of -1 disables the matching control, and SaveMe only sends settings whose control is
    ''' enabled, so that setting is then never written back.
    ''' </summary>
    Private Sub DisplayMe()

        ' For the listed models the equalizer is hidden and disabled, so SaveMe skips @SIQ.
        If (InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0) Or (InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0) _
            Then
            Label103.Visible = False
            cmbEqualizer.Enabled = False
            cmbEqualizer.Visible = False
        ElseIf gInput.InputPort(gChannelNo - 1).Equlaizer = -1 Then
            cmbEqualizer.Enabled = False
        Else
            cmbEqualizer.SelectedIndex = gInput.InputPort(gChannelNo - 1).Equlaizer
        End If

        ' Signal check uses -1 for unsupported, 0 for off, and any other value as the on-value
        ' shown in numSignalCheck. SaveMe maps the controls back the same way.
        If gInput.InputPort(gChannelNo - 1).SignalCheck = -1 Then
            grpSignalCheck.Enabled = False
        ElseIf gInput.InputPort(gChannelNo - 1).SignalCheck = 0 Then
            optOff.Checked = True
            numSignalCheck.Enabled = False
        Else
            optOn.Checked = True
            numSignalCheck.Enabled = True
            numSignalCheck.Value = gInput.InputPort(gChannelNo - 1).SignalCheck
        End If


        If gInput.InputPort(gChannelNo - 1).HDCP = -1 Then
            cmbHDCP.Enabled = False
        Else
            ' For the models in Load's list, the items come from InitcmbHDCP, which Load runs
            ' before DisplayMe.
            cmbHDCP.SelectedIndex = gInput.InputPort(gChannelNo - 1).HDCP
        End If

        ' (gChannelNo - 1) \ 4 is the index of the channel's group of four in gStatus.InWearing.
        ' For example, channels 5 to 8 all read InWearing(1).
        If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 Or gStatus.InWearing((gChannelNo - 1) \ 4) = 104 Then
            SdiInputSettingPanel1.SDIInputAudioGroup = gInput.InputPort(gChannelNo - 1).SDIInputAudioGroup
            If gInput.InputPort(gChannelNo - 1).SDIDualStreamSelect <> -1 Then
                SdiInputSettingPanel1.SDIDualStreamSelect = gInput.InputPort(gChannelNo - 1).SDIDualStreamSelect
            End If
        End If

        If gStatus.InWearing((gChannelNo - 1) \ 4) = 104 Then
            ' Indexed by the group rather than the channel: channel 7 reads InputPort(1). This
            ' matches @SIG, which SaveMe sends with the group number.
            SdiInputSettingPanel1.SDIInputMode =
                gInput.InputPort((gChannelNo - 1) \ 4).SDIInputGearBoxMode
        End If

        ' DALSAVEL-2シリーズ? and SDI4K unit
        If IsDALSAVEL2Series() And (Not (gStatus.InWearing((gChannelNo - 1) \ 4) = 104)) Then
            ' Shown and sent only on the DALSAVEL-2 series when the slot is not type 104;
            ' ChangeVisibleControls and SaveMe use the same test.
            cmbStableWait.SelectedIndex = gInput.InputPort(gChannelNo - 1).AudioStableWait
        End If

        ' Runs last, so its disabling overrides any enabling of grpSignalCheck done above.
        Call IfNeededInvalidControl()  '不正なコントロールを無効にする

    End Sub

    ''' <summary>
    ''' Selects all text in the focused NumericUpDown's edit box, taken as its second child control,
    ''' so typing replaces the value. It does nothing during load and ignores any failure of the
    ''' cast.
    ''' </summary>
    Private Sub MyControlSelect_Enter()

        Try
            If LoadFlag <> 2 Then Exit Sub

            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmVideoInputDetail_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Stays 0 until the end of Load, so handlers fired by DisplayMe, and by the
        ' SdiInputSettingPanel1 event added below, do not mark the form dirty.
        LoadFlag = 0

        Me.Text = My.Resources.STR_IN & " " & gChannelNo

        ' Remains False until SaveMe completes every command.
        gSetFlag(TASK_INPUT_EDIT) = False
        Panel1.Enabled = True   '変換アダプタチェック

        '一旦、すべて削除して
        'DALSAVEL2-S系のデバイスの場合に項目追加

        If (InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0) Or (InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0) _
            Then
            ' Rebuilds the HDCP items before DisplayMe sets cmbHDCP.SelectedIndex, so the stored
            ' index is applied to the model-specific list.
            InitcmbHDCP()
        End If

        AddHandler SdiInputSettingPanel1.ValueChanged, AddressOf SdiInputSettingPanel1_ValueChanged

        Call DisplayMe()
        ChangeVisibleControls()
        Me.ControlDisplayAdapter.Subscribe(Me)
        Me.ControlDisplayAdapter.Adapt()

        ' Clearing after all controls are filled starts the form clean, whatever DisplayMe set.
        Call mClearDiffFlag(DiffFlag, btnApply)

        LoadFlag = 2

        Me.ControlDisplayAdapter.Subscribe(Me)
        Me.ControlDisplayAdapter.Adapt()

    End Sub

    ' 2SDI変換アダプタが付いている場合とそうでない場合で
    ' 画面の表示を切り替えるようにする
    Private Sub ChangeVisibleControls()
        ' 2SDI変換アダプタが付いている場合は
        If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 Or gStatus.InWearing((gChannelNo - 1) \ 4) = 104 Then
            ' For types 4 and 104 Panel1 is disabled as well as hidden; otherwise it stays enabled
            ' from Load.
            Panel1.Visible = False
            Panel1.Enabled = False
            Panel2.Visible = True
        Else
            Panel1.Visible = True
            Panel2.Visible = False
        End If
        ' Dual stream selection is editable only for type 4, matching SaveMe, which sends @SDU
        ' only for type 4.
        SdiInputSettingPanel1.SetEnabledSDIDualStreamSelect(gStatus.InWearing((gChannelNo - 1) \ 4) = 4)
        ' Input mode stays disabled on DALSAVEL-S64U, the same model that SaveMe excludes from @SIG.
        SdiInputSettingPanel1.SetEnabledSDIInputMode((gStatus.InWearing((gChannelNo - 1) \ 4) = 104) _
                                                     And (stGIVMachineName <> "DALSAVEL-S64U"))

        ' DALSAVEL-2シリーズ? and SDI4K unit
        If IsDALSAVEL2Series() And (Not (gStatus.InWearing((gChannelNo - 1) \ 4) = 104)) Then
            Label1.Visible = True
            cmbStableWait.Visible = True
        Else
            Label1.Visible = False
            cmbStableWait.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Like the other change handlers below, it flags unsaved edits only once LoadFlag is 2.
    ''' </summary>
    Private Sub cmbEqualizer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer.SelectedIndexChanged

        If LoadFlag = 2 Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If

    End Sub

    ''' <summary>
    ''' Saves without closing the form. For type 4 it first rejects equal primary and secondary
    ''' audio with STR160. SaveMe shows its own STR160 message for an invalid group, and any False
    ''' result also shows STR003 here.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click

        If LoadFlag <> 2 Then Exit Sub

        If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 AndAlso
            SdiInputSettingPanel1.SDIInputAudioGroup.PrimaryAudio =
            SdiInputSettingPanel1.SDIInputAudioGroup.SecoundaryAudio Then

            MsgBox(My.Resources.Resources.STR160, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        If SaveMe = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If

    End Sub


    ''' <summary>
    ''' Opens the link with mOpen, then sends each enabled setting with mSendMessage and a 3000
    ''' timeout, in this order: equalizer, signal check, HDCP, audio group, dual stream, gearbox
    ''' mode and stable wait. A reply counts only if it contains the exact command text. On the
    ''' first that doesn't, it closes and leaves by Exit Function, so the Boolean result is False,
    ''' as it also is when mOpen fails. gSetFlag and DiffFlag change only after every command
    ''' succeeds.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim stCommand As String
        Dim stRst As String
        Dim siSignalCheck As Integer


        If mOpen() = True Then

            'Input Port Group Setting
            'で2ch使用するユニットでSDIInput Setting Errorがある場合
            If (gStatus.InWearing((gChannelNo - 1) \ 4) = 4 Or gStatus.InWearing((gChannelNo - 1) \ 4) = 104) _
                AndAlso SdiInputSettingPanel1.IsInvalidSDIInputGroup Then

                ' This check covers types 4 and 104 and runs before any command is sent, so an
                ' invalid group leaves the unit unchanged. The panel is then asked to select the
                ' offending entry.
                MsgBox(My.Resources.Resources.STR160, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                SdiInputSettingPanel1.SelectsInvalidSDIInputGroup()

                mClose()
                Return False
            End If

            'Equalizer Setting
            If cmbEqualizer.Enabled = True Then
                ' For example, channel 3 with the third item selected sends "@SIQ,3,2", and the
                ' reply must contain that same text.
                stCommand = "@SIQ," + CStr(gChannelNo) + "," + CStr((cmbEqualizer.SelectedIndex))
                stRst = mSendMessage(stCommand, True, 3000)

                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            If grpSignalCheck.Enabled = True Then
                If optOff.Checked = True Then   'Off
                    siSignalCheck = 0
                Else
                    ' Off is sent as 0, and On sends the spinner value. For example, channel 3
                    ' with 5 shown sends "@SDT,3,5".
                    siSignalCheck = CInt(numSignalCheck.Value)
                End If

                stCommand = "@SDT," + CStr(gChannelNo) + "," + CStr((siSignalCheck))
                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            If cmbHDCP.Enabled = True Then
                stCommand = "@SHE," + CStr(gChannelNo) + "," + CStr((cmbHDCP.SelectedIndex))
                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 _
            Or gStatus.InWearing((gChannelNo - 1) \ 4) = 104 Then

                ' Both audio selections go in one command, primary first, then secondary.
                stCommand = "@SAG," + CStr(gChannelNo) + "," +
                    CStr(SdiInputSettingPanel1.SDIInputAudioGroup.PrimaryAudio) + "," +
                    CStr(SdiInputSettingPanel1.SDIInputAudioGroup.SecoundaryAudio)

                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'SDI Dual Stream Select
            If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 Then
                stCommand = "@SDU," + CStr(gChannelNo) + "," + CStr(SdiInputSettingPanel1.SDIDualStreamSelect)
                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'SDI Gearbox Input Mode
            If (gStatus.InWearing((gChannelNo - 1) \ 4) = 104) And
                (stGIVMachineName <> "DALSAVEL-S64U") Then

                ' The group number is 1-based. Channel 7 gives (7 - 1) / 4 = 1.5; Fix makes it 1,
                ' and adding 1 gives 2, so "@SIG,2,mode" is sent.
                Dim channelNo As Double = (Fix(((gChannelNo - 1) / 4)) + 1)
                stCommand = "@SIG," + CStr(channelNo) + "," + CStr(SdiInputSettingPanel1.SDIInputMode)
                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            'DALSAVEL-2シリーズ? and SDI4K unit
            If IsDALSAVEL2Series() And (Not (gStatus.InWearing((gChannelNo - 1) \ 4) = 104)) Then
                ' The combo's item index itself is the value sent.
                stCommand = "@SAW," + CStr(gChannelNo) + "," + CStr(cmbStableWait.SelectedIndex)
                stRst = mSendMessage(stCommand, True, 3000)
                If InStr(stRst, stCommand) = 0 Then
                    mClose()
                    Exit Function
                End If
            End If

            ' The connection is closed on success as well as on every failure path above.
            mClose()
            gSetFlag(TASK_INPUT_EDIT) = True

            Call mClearDiffFlag(DiffFlag, btnApply)

            Return True
        End If


    End Function


    ''' <summary>
    ''' Closes at once when nothing changed. Otherwise it asks with STR013 and, on OK, validates and
    ''' saves. It closes only if SaveMe returns True, so a failed save keeps the edits on screen.
    ''' </summary>
    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        Dim i As Integer

        If LoadFlag <> 2 Then Exit Sub

        If DiffFlag = True Then
            i = MsgBox(My.Resources.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel)
            If i = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If

        If gStatus.InWearing((gChannelNo - 1) \ 4) = 4 AndAlso
            SdiInputSettingPanel1.SDIInputAudioGroup.PrimaryAudio =
            SdiInputSettingPanel1.SDIInputAudioGroup.SecoundaryAudio Then

            MsgBox(My.Resources.Resources.STR160, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        If SaveMe() = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Me.Close()
            Exit Sub
        Else
            MsgBox(My.Resources.STR003, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If


    End Sub

    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click

        If LoadFlag <> 2 Then Exit Sub
        ' Closes without asking, so unsaved edits are dropped.
        Me.Close()

    End Sub

    Private Sub optOff_CheckedChanged(sender As Object, e As EventArgs) Handles optOff.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' With Off selected the spinner is disabled, and SaveMe sends 0 instead of its value.
        numSignalCheck.Enabled = False
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub optOn_CheckedChanged(sender As Object, e As EventArgs) Handles optOn.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub
        numSignalCheck.Enabled = True
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub numSignalCheck_Enter(sender As Object, e As EventArgs) Handles numSignalCheck.Enter
        Call MyControlSelect_Enter()

    End Sub

    Private Sub numSignalCheck_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numSignalCheck.KeyPress
        ' Flags the form dirty as soon as a key is typed, before the value is committed and
        ' ValueChanged fires.
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub numSignalCheck_LostFocus(sender As Object, e As EventArgs) Handles numSignalCheck.LostFocus
        Call mNumericUpDownLostFocus(numSignalCheck)
    End Sub

    Private Sub numSignalCheck_ValueChanged(sender As Object, e As EventArgs) Handles numSignalCheck.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbHDCP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDCP.SelectedIndexChanged

        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ' HDCP設定項目をFDXシリーズの種類によって変化するようにする
    Private Sub InitcmbHDCP()
        ' Clearing first replaces the designer's items, so index 0 is disable, 1 is HDCP 1.4 and,
        ' when added, 2 is HDCP 2.2. SaveMe sends that index as it is with @SHE.
        cmbHDCP.Items.Clear()
        cmbHDCP.Items.Add(My.Resources.STR_DISABLE)
        cmbHDCP.Items.Add(My.Resources.STR_HDCP1_4)

        ' HDCP 2.2 is offered only outside the DALSAVEL-2 series or on slot types 101, 102 and 108.
        ' Without it, a stored HDCP index of 2 is out of range for SelectedIndex.
        If Not IsDALSAVEL2Series() _
                     Or gStatus.InWearing((gChannelNo - 1) \ 4) = 101 _
                     Or gStatus.InWearing((gChannelNo - 1) \ 4) = 102 _
                     Or gStatus.InWearing((gChannelNo - 1) \ 4) = 108 Then

            cmbHDCP.Items.Add(My.Resources.STR_HDCP2_2)
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SdiInputSettingPanel1_Load(sender As Object, e As EventArgs) Handles SdiInputSettingPanel1.Load
    End Sub

    Private Sub SdiInputSettingPanel1_ValueChanged(sender As Object, e As EventArgs)

        ' Attached in Load with AddHandler rather than Handles. Edits in the SDI panel mark the
        ' form dirty like those in other controls.
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    'Dailyで不正な設定を無効にする
    Private Sub IfNeededInvalidControl()

        Dim Row As Integer

        Row = gChannelNo - 1

        'Devices of DALSAVEL2 series check.
        '3G/HD/SD-SDI Extension Unit or Quad 3G-SDI Input Unit
        If IsDALSAVEL2Series() And gStatus.InWearing(Row \ 4) = 108 Then
            ' Disabling the group here also stops SaveMe from sending @SDT for this channel.
            grpSignalCheck.Enabled = False
        End If

    End Sub

    Private Sub cmbStableWait_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStableWait.SelectedIndexChanged

        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub
End Class

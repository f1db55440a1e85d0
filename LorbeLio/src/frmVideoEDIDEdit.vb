' Lets the user edit one input channel's EDID choice, extension output channel, deep colour,
' speaker, audio formats and, on some models, frame rate, and writes them to the connected unit.
' Load builds the combo lists for the detected machine, fills the audio code tables and the
' output-channel table, then DisplayMe turns the stored gEDID.EDIDPort values for gChannelNo into
' combo positions. Change handlers mark the form dirty only once LoadFlag reaches 2. Apply and OK
' call CheckMe and then SaveMe, which sends one command per setting and checks each echo.
' gTaskFlag marks the dialog as open until Disposed, and gSetFlag records a successful save.
Imports System.Security.Permissions
Imports BRIVIRIOAsideApplicationFramework.Forms

Public Class frmVideoEDIDEdit
    ''' <summary>
    ''' Stays 0 while Load fills the controls and becomes 2 at its end; every handler tests for 2,
    ''' so selections set by Load do not mark the form dirty and the buttons do nothing before
    ''' loading finishes.
    ''' </summary>
    Private LoadFlag As Integer
    Private previousValue As String

    ''' <summary>
    ''' Set by mSetDiffFlag on any change and cleared by mClearDiffFlag after Load and after a
    ''' successful save; btnFOK uses it to choose between saving and simply closing.
    ''' </summary>
    Private DiffFlag As Boolean
    Private stAudioFormat(6, 7) As Integer
    ''' <summary>
    ''' Number of filled columns in each stAudioFormat row; CheckListIndex searches only that many.
    ''' </summary>
    Private stAudioCount(6) As Integer
    ''' <summary>
    ''' Set in DisplayMe to the port's stored External channel number.
    ''' </summary>
    Private stExternal As Integer
    ''' <summary>
    ''' Output channel numbers (1-based) in cmbExtCh order, so stChannel(i) is the channel shown at
    ''' list position i; only the first stChannelMax entries are valid.
    ''' </summary>
    Private stChannel(gOutputChannelMax) As Integer
    Private stChannelMax As Integer

    ''' <summary>
    ''' Display text paired with EDID code, built only for the two UHD machine names and for
    ''' IsDALSAVEL2Series, and bound as cmbEDID's DataSource; it stays Nothing for other models.
    ''' </summary>
    Private DisplayAndValuePairEDIDDataList As List(Of KeyValuePair(Of String, Integer))

    ''' <summary>
    ''' Subscribed to this form and applied as the last step of Load.
    ''' </summary>
    Private Property ControlDisplayAdapter As ControlDisplayAdapter = New ControlDisplayAdapter

    ''' <summary>
    ''' Makes Enter move focus like Tab, and Shift+Enter like Shift+Tab, while a Button keeps its
    ''' normal Enter handling so pressing Enter on it still clicks it.
    ''' </summary>
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim CurrentActiveControl As Control = Me.ActiveControl ' アクティブなコントロールを変数にセット
        Try
            If CurrentActiveControl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", CurrentActiveControl.Name)
                ' Exact type comparison, so only a plain Button is matched here, not a class
                ' derived from it.
                If CurrentActiveControl.GetType Is GetType(Button) Then ' ボタンなら
                    Return MyBase.ProcessDialogKey(keyData) ' 通常通り
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Masking with KeyCode isolates the key, and the modifier test excludes Ctrl and Alt,
            ' so Ctrl+Enter and Alt+Enter fall through to the base handling.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And Keys.Modifiers And (Keys.Control Or Keys.Alt)) = 0 Then
                ' The argument is the forward flag: plain Enter gives True and moves to the next
                ' control, Shift+Enter gives False and moves back.
                ProcessTabKey((keyData And Keys.Modifiers And Keys.Shift) <> Keys.Shift)
                Return True
            End If

            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Linear search of row pAudio for the stored code pValue, returning its column, which is the
    ''' combo position. An unknown code returns 0, so the first entry is shown; for example row 4
    ''' holds 0,1,2,3,5, so stored 5 gives 4 and stored 4 gives 0.
    ''' </summary>
    Private Function CheckListIndex(ByVal pAudio As Integer, ByVal pValue As Integer) As Integer
        Dim ii As Integer
        CheckListIndex = 0
        For ii = 0 To stAudioCount(pAudio) - 1
            If (stAudioFormat(pAudio, ii) = pValue) Then
                CheckListIndex = ii
                Exit For
            End If
        Next ii
    End Function
    Private Function GetListIndex(ByVal pValue As Integer)
        GetListIndex = -1
        If (pValue > 0) Then
            Dim ii As Integer
            For ii = 0 To stChannelMax - 1
                If (stChannel(ii) = pValue) Then
                    GetListIndex = ii
                    Exit For
                End If
            Next ii
        End If
    End Function
    ''' <summary>
    ''' gChannelNo is 1-based and EDIDPort is indexed from 0, hence gChannelNo - 1 throughout. This
    ''' needs the items, stChannel and the audio tables from Load already in place; deep colour,
    ''' speaker and frame rate use the stored value directly as the list position.
    ''' </summary>
    Private Sub DisplayMe()
        Try
            ' GetIndexEDIDData maps the stored EDID code to a position, by value for bound lists
            ' or by direct position for the plain list.
            cmbEDID.SelectedIndex = GetIndexEDIDData()
            cmbExtCh.SelectedIndex = GetListIndex(gEDID.EDIDPort(gChannelNo - 1).External)
            stExternal = gEDID.EDIDPort(gChannelNo - 1).External
            cmbDeepColor.SelectedIndex = gEDID.EDIDPort(gChannelNo - 1).DeepColor
            cmbSpeaker.SelectedIndex = gEDID.EDIDPort(gChannelNo - 1).AudioChannel

            cmbFrameRate.SelectedIndex = gEDID.EDIDPort(gChannelNo - 1).FrameRate

            cmbFreq1.SelectedIndex = CheckListIndex(0, gEDID.EDIDPort(gChannelNo - 1).LinearPCM)
            cmbFreq2.SelectedIndex = CheckListIndex(1, gEDID.EDIDPort(gChannelNo - 1).AC3)
            cmbFreq3.SelectedIndex = CheckListIndex(2, gEDID.EDIDPort(gChannelNo - 1).AAC)
            cmbFreq4.SelectedIndex = CheckListIndex(3, gEDID.EDIDPort(gChannelNo - 1).Dolby)
            cmbFreq5.SelectedIndex = CheckListIndex(4, gEDID.EDIDPort(gChannelNo - 1).DTS)
            cmbFreq6.SelectedIndex = CheckListIndex(5, gEDID.EDIDPort(gChannelNo - 1).DTS_HD)
            cmbFreq7.SelectedIndex = CheckListIndex(6, gEDID.EDIDPort(gChannelNo - 1).DolbyTrueHD)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Used for the plain list, where position equals code: a stored code outside 0..MaxData
    ''' becomes 5. Ports are grouped four per InWearing entry (pNo \ 4), and groups whose value is 3
    ''' or 6 allow only up to 23; for example port index 5 reads group 1.
    ''' </summary>
    Private Function SetEDIDdata(ByVal pNo As Integer) As Integer
        Dim MaxData As Integer = 24
        Dim Data As Integer = 5

        If gStatus.InWearing((pNo \ 4)) = 3 Or gStatus.InWearing((pNo \ 4)) = 6 Then
            MaxData = 23
        End If

        If gEDID.EDIDPort(pNo).EdidData < 0 Or gEDID.EDIDPort(pNo).EdidData > MaxData Then
            SetEDIDdata = Data
        Else
            SetEDIDdata = gEDID.EDIDPort(pNo).EdidData
        End If
    End Function

    ''' <summary>
    ''' Saves without closing the dialog; a failed save shows STR003 and leaves the form open with
    ''' its changes.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click
        If (LoadFlag = 2) Then
            If (CheckMe() = True) Then
                If (SaveMe() <> True) Then
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)   ' "設定変更に失敗しました。"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True in every case, so both save paths go straight on to SaveMe.
    ''' </summary>
    Private Function CheckMe() As Boolean
        CheckMe = False
        CheckMe = True
    End Function

    ''' <summary>
    ''' Returns True only when mOpen succeeds and every command is acknowledged. Commands go out in
    ''' a fixed order and the first failure stops the rest, so settings already acknowledged stay
    ''' sent. mClose runs on each path after a successful open, and if mOpen fails nothing is sent
    ''' and the result stays False.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim SData As String

        If (mOpen() = True) Then

            ' The EDID code is sent by list value for the DALSAVEL-12UHD, DALSAVEL-32UHD and DALSAVEL2 models,
            ' whose lists are bound with a DataSource. Other models send the list position,
            ' because their plain item list is built so that position equals code.
            If (IsDALSAVEL2Series()) Then
                ' SelectedValue is the code from the bound list, which can differ from the
                ' position once the list skips codes.
                SData = "@SVF," & gChannelNo & "," & cmbEDID.SelectedValue
            Else
                ' For the plain list, position 5 sends 5 for 1080p(59.94/60).
                SData = "@SED," & gChannelNo & "," & If(InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0, cmbEDID.SelectedValue, cmbEDID.SelectedIndex)
            End If

            ' The unit's reply must contain the sent command text as an echo. mClose is called
            ' before the jump because ErrExit skips the close further down.
            If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then mClose() : GoTo ErrExit

            ' With no selection, either because the stored channel is not listed or because the
            ' list is empty, the extension channel is not sent and stays as it is on the unit.
            If (cmbExtCh.SelectedIndex >= 0) Then
                ' Sends the channel number, not the position: with the list holding 1, 3 and 4,
                ' position 1 sends 3.
                SData = "@SEC," & gChannelNo & "," & stChannel(cmbExtCh.SelectedIndex)
                If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then mClose() : GoTo ErrExit
            End If

            SData = "@SDI," & gChannelNo & "," & cmbDeepColor.SelectedIndex
            If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)   '"設定変更に失敗しました。"
                mClose()
                Exit Function
            End If

            SData = "@SSP," & gChannelNo & "," & cmbSpeaker.SelectedIndex
            If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then
                mClose()
                Exit Function
            End If

            ' Packs all seven formats into one command as pairs of row index and code; for example
            ' cmbFreq5 at position 4 sends ",4,5".
            SData = "@SAF," & gChannelNo & ",0," & stAudioFormat(0, cmbFreq1.SelectedIndex) & _
                            ",1," & stAudioFormat(1, cmbFreq2.SelectedIndex) & _
                            ",2," & stAudioFormat(2, cmbFreq3.SelectedIndex) & _
                            ",3," & stAudioFormat(3, cmbFreq4.SelectedIndex) & _
                            ",4," & stAudioFormat(4, cmbFreq5.SelectedIndex) & _
                            ",5," & stAudioFormat(5, cmbFreq6.SelectedIndex) & _
                            ",6," & stAudioFormat(6, cmbFreq7.SelectedIndex)

            If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then
                mClose()
                Exit Function
            End If

            ' Frame rate is sent only where cmbFrameRate is shown, which ChangeVisibleToControl
            ' ties to the same test.
            If (IsDALSAVEL2Series()) Then
                SData = "@SHZ," & gChannelNo & "," & cmbFrameRate.SelectedIndex
                If (InStr(mSendMessage(SData, True, 3000), SData) = 0) Then mClose() : GoTo ErrExit
            End If

            mClose()

            ' Records that this dialog saved; Load sets it back to False each time the dialog
            ' opens.
            gSetFlag(TASK_EDID_EDIT) = True

            ' Clearing the dirty flag means a later OK just closes without asking again or
            ' resending.
            mClearDiffFlag(DiffFlag, btnApply)

            SaveMe = True
        End If
' Every failure path reaches here, or exits early, with SaveMe still False.
ErrExit:
    End Function


    ''' <summary>
    ''' Without changes the form closes at once with nothing sent. With changes the user confirms
    ''' with STR013, and Cancel keeps the dialog open; a successful save shows STR002 and closes,
    ''' while a failure shows STR003 and keeps the edits.
    ''' </summary>
    Private Sub btnFOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFOK.Click
        If (LoadFlag = 2) Then
            If (DiffFlag = True) Then
                If (MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel) Then
                    Exit Sub
                End If
            Else
                Me.Close() ' ターゲットユニットと現在値が異なっていない
                Exit Sub
            End If

            If (CheckMe() = True) Then
                If (SaveMe() = True) Then       ' ターゲットユニットに現在値を送信,ターゲットユニットに現在値を保存
                    MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)  '"設定変更に失敗しました。"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closes without sending and without asking, so pending changes are dropped.
    ''' </summary>
    Private Sub btnFCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFCancel.Click
        If (LoadFlag = 2) Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Pairs with gTaskFlag(TASK_EDID_EDIT) = True in Load, so the flag is true only while this dialog exists.
    ''' </summary>
    Private Sub frmVideoOutputEdit_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        gTaskFlag(TASK_EDID_EDIT) = False
    End Sub

    Private Sub LoadCombobox()
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Or IsDALSAVEL2Series() Then
            InitcmbEDID()
        Else
            With cmbEDID
                .Items.Clear()
                .Items.Add(My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID)
                .Items.Add(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & 1)
                .Items.Add(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & 2)
                .Items.Add(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & 3)
                .Items.Add(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & 4)
                .Items.Add("1080p(59.94/60)")
                .Items.Add("720p")
                .Items.Add("1080i")
                .Items.Add("1080p(24/25/30/50)")
                .Items.Add("SVGA(800x600)")
                .Items.Add("XGA(1024x768)")
                .Items.Add("VESA720(1280x720)")
                .Items.Add("WXGA(1280x768)")
                .Items.Add("WXGA(1280x800)")
                .Items.Add("Quad-VGA(1280x960)")
                .Items.Add("SXGA(1280x1024)")
                .Items.Add("WXGA(1360/1366x768)")
                .Items.Add("SXGA+(1400x1050)")
                .Items.Add("WXGA+(1440x900)")
                .Items.Add("WXGA++(1600x900)")
                .Items.Add("UXGA(1600x1200)")
                .Items.Add("WSXGA+(1680x1050)")
                .Items.Add("VESA1080(1920x1080)")
                .Items.Add("WUXGA(1920x1200)")
                ' QWXGA at position 24 is added unless the channel's group value is 3; for example
                ' channel 6 reads group (6 - 1) \ 4 = 1.
                If (gStatus.InWearing((gChannelNo - 1) \ 4) <> 3) Then
                    .Items.Add("QWXGA(2048x1152)")
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the lists, stChannel and the audio tables must exist before DisplayMe
    ''' sets positions, and LoadFlag becomes 2 only after the diff flag is cleared, so selections
    ''' made while loading do not count as edits.
    ''' </summary>
    Private Sub frmVideoEDIDEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim ii As Integer

        ' Counts the output channels added to cmbExtCh below.
        stChannelMax = 0

        LoadCombobox()

        LoadFlag = 0

        ' The title shows the input channel number after the STR_IN text.
        Me.Text = My.Resources.STR_IN & " " & gChannelNo

        ' gTaskFlag stays True until Disposed clears it, and gSetFlag turns True only after a
        ' successful save.
        gTaskFlag(TASK_EDID_EDIT) = True
        gSetFlag(TASK_EDID_EDIT) = False

        With cmbExtCh
            .Items.Clear()
            For ii = 0 To gOutputChannelMax - 1
                ' A channel is listed only when both mChkOutCh and BoadSetFlag are True for its
                ' 1-based number, so positions and channel numbers can differ.
                If (mChkOutCh(ii + 1) = True) AndAlso (BoadSetFlag(ii + 1) = True) Then
                    .Items.Add(ii + 1)
                    stChannel(stChannelMax) = ii + 1
                    stChannelMax += 1
                End If
            Next ii
        End With

        stAudioFormat(0, 0) = 1     ' 48Khz
        stAudioFormat(0, 1) = 2     ' 44.1Khz
        stAudioFormat(0, 2) = 3     ' 32Khz
        stAudioFormat(0, 3) = 4     ' 96Khz
        stAudioFormat(0, 4) = 5     ' 176Khz
        ' With IsDALSAVEL2Series, row 0 holds seven codes and cmbFreq1 gets its own items;
        ' otherwise it holds six, with code 7 at column 5 and code 6 absent.
        If (IsDALSAVEL2Series()) Then
            stAudioFormat(0, 5) = 6     ' 88Khz
            stAudioFormat(0, 6) = 7     ' 192Khz

            ' DALSAVEL2 replaces the designer items for this combo with its own seven entries.
            cmbFreq1.Items.Clear()
            cmbFreq1.Items.Add("32 kHz")
            cmbFreq1.Items.Add("44.1 kHz")
            cmbFreq1.Items.Add("48 kHz")
            cmbFreq1.Items.Add("88.2 kHz")
            cmbFreq1.Items.Add("96 kHz")
            cmbFreq1.Items.Add("176.4 kHz")
            cmbFreq1.Items.Add("192 kHz")
        Else
            stAudioFormat(0, 5) = 7     ' 192Khz
        End If
        ' Set for both branches, so the lookup searches every entry filled above.
        stAudioCount(0) = If(IsDALSAVEL2Series(), 7, 6)
        ' Rows 1 to 6 are the same for every model, but their codes are not always consecutive:
        ' row 4 has no 4, and rows 5 and 6 have no 1. A stored code missing from its row shows as
        ' position 0.
        stAudioFormat(1, 0) = 0
        stAudioFormat(1, 1) = 1
        stAudioFormat(1, 2) = 2
        stAudioFormat(1, 3) = 3
        stAudioCount(1) = 4
        stAudioFormat(2, 0) = 0
        stAudioFormat(2, 1) = 1
        stAudioFormat(2, 2) = 2
        stAudioFormat(2, 3) = 3
        stAudioFormat(2, 4) = 4
        stAudioFormat(2, 5) = 5
        stAudioCount(2) = 6
        stAudioFormat(3, 0) = 0
        stAudioFormat(3, 1) = 1
        stAudioFormat(3, 2) = 2
        stAudioFormat(3, 3) = 3
        stAudioCount(3) = 4
        stAudioFormat(4, 0) = 0
        stAudioFormat(4, 1) = 1
        stAudioFormat(4, 2) = 2
        stAudioFormat(4, 3) = 3
        stAudioFormat(4, 4) = 5
        stAudioCount(4) = 5
        stAudioFormat(5, 0) = 0
        stAudioFormat(5, 1) = 2
        stAudioFormat(5, 2) = 3
        stAudioFormat(5, 3) = 4
        stAudioFormat(5, 4) = 5
        stAudioFormat(5, 5) = 6
        stAudioFormat(5, 6) = 7
        stAudioCount(5) = 7
        stAudioFormat(6, 0) = 0
        stAudioFormat(6, 1) = 2
        stAudioFormat(6, 2) = 3
        stAudioFormat(6, 3) = 4
        stAudioFormat(6, 4) = 5
        stAudioFormat(6, 5) = 6
        stAudioFormat(6, 6) = 7
        stAudioCount(6) = 7
        ' Runs only after every table above is filled, because CheckListIndex reads them.
        DisplayMe()

        ' Shows or hides the frame-rate row before the form is marked clean.
        ChangeVisibleToControl()

        mClearDiffFlag(DiffFlag, btnApply)
        LoadFlag = 2

        ' Runs after LoadFlag is 2, once all controls hold their loaded values.
        ControlDisplayAdapter.Subscribe(Me)
        ControlDisplayAdapter.Adapt()
    End Sub

    ''' <summary>
    ''' Like every other change handler here, it marks the form dirty and enables Apply only after
    ''' Load has finished.
    ''' </summary>
    Private Sub cmbEDID_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbEDID.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    Private Sub cmbExternal_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbDeepColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDeepColor.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbSpeaker_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeaker.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq1.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq2.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq3.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq4.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq5_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq5.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq6_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq6.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbFreq7_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFreq7.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub numExtCh_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbExtCh_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbExtCh.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' DisplayMember Key shows the text, and ValueMember Value makes SelectedValue return the EDID
    ''' code that SaveMe sends. The UHD name test comes first, so a name matching both tests gets
    ''' the UHD list.
    ''' </summary>
    Private Sub InitcmbEDID()
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            InitDisplayAndValuePairEDIDDataListInUHD()

            Dim list As List(Of KeyValuePair(Of String, Integer)) = DisplayAndValuePairEDIDDataList

            Me.cmbEDID.DataSource = list
            Me.cmbEDID.DisplayMember = "Key"
            Me.cmbEDID.ValueMember = "Value"

        ElseIf (IsDALSAVEL2Series()) Then
            InitDisplayAndValuePairEDIDDataListInDALSAVEL2()
            Dim list As List(Of KeyValuePair(Of String, Integer)) = DisplayAndValuePairEDIDDataList

            Me.cmbEDID.DataSource = list
            Me.cmbEDID.DisplayMember = "Key"
            Me.cmbEDID.ValueMember = "Value"
        End If
    End Sub

    ''' <summary>
    ''' Codes run 0 to 26 and then jump to 41 to 46, so from position 27 on the position no longer
    ''' equals the code; for example "2160p (24 / 25 / 30)" sits at position 27 with code 41.
    ''' </summary>
    Private Sub InitDisplayAndValuePairEDIDDataListInUHD()
        DisplayAndValuePairEDIDDataList = New List(Of KeyValuePair(Of String, Integer))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID, 0))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 1", 1))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 2", 2))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 3", 3))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 4", 4))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080p(59.94/60)", 5))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("720p", 6))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080i", 7))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080p(24/25/30/50)", 8))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SVGA(800x600)", 9))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("XGA(1024x768)", 10))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA720(1280x720)", 11))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x768)", 12))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x800)", 13))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("Quad-VGA(1280x960)", 14))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA(1280x1024)", 15))

        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1360/1366x768)", 16))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA+(1400x1050)", 17))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA+(1440x900)", 18))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA++(1600x900)", 19))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("UXGA(1600x1200)", 20))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WSXGA+(1680x1050)", 21))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA1080(1920x1080)", 22))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WUXGA(1920x1200)", 23))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("QWXGA(2048x1152)", 24))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQHD(2560×1440)", 25))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQXGA (2560×1600)", 26))

        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p (24 / 25 / 30)", 41))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096×2160 (24 / 25/ 30)", 42))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p (50 / 59.94 / 60, 4:2:0)", 43))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096×2160 (50 / 59.94 / 60, 4:2:0)", 44))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p (50 / 59.94 / 60, 4:4:4)", 45))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096×2160 (50 / 59.94 / 60, 4:4:4)", 46))
    End Sub

    ''' <summary>
    ''' Codes run 0 to 26, then 40 to 45, with some 4K entries added only for certain group values
    ''' and machine names. Each omitted entry shifts the later positions: without codes 41 and 42,
    ''' "4096x2160@30" (code 43) sits at position 28.
    ''' </summary>
    Private Sub InitDisplayAndValuePairEDIDDataListInDALSAVEL2()
        DisplayAndValuePairEDIDDataList = New List(Of KeyValuePair(Of String, Integer))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID, 0))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 1", 1))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 2", 2))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 3", 3))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " 4", 4))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080p", 5))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("720p", 6))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080i", 7))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SVGA(800x600)", 8))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("XGA(1024x768)", 9))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA720(1280x720)", 10))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x768)", 11))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x800)", 12))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("Quad-VGA(1280x960)", 13))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA(1280x1024)", 14))

        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1360x768)", 15))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1366x768)", 16))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA+(1400x1050)", 17))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA+(1440x900)", 18))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA++(1600x900)", 19))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("UXGA(1600x1200)", 20))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WSXGA+(1680x1050)", 21))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA1080(1920x1080)", 22))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WUXGA(1920x1200)", 23))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("QWXGA(2048x1152)", 24))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQHD(2560×1440)", 25))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQXGA (2560×1600)", 26))

        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@30(3840x2160)", 40))
        ' For a positive channel number, Fix((gChannelNo - 1) / 4) is the same group index as the
        ' integer division used elsewhere.
        If gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 101 Or gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 102 Then
            DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@60(4:2:0)(3840x2160)", 41))
        End If
        ' The 4:4:4 entries need group value 101 or 108 and a machine name that does not contain
        ' the checked string.
        If (gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 101 Or gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 108) And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
            DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@60(4:4:4)(3840x2160)", 42))
        End If

        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@30", 43))
        If gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 101 Or gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 102 Then
            DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@60(4:2:0)", 44))
        End If
        If (gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 101 Or gStatus.InWearing(Fix((gChannelNo - 1) / 4)) = 108) And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
            DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@60(4:4:4)", 45))
        End If
    End Sub

    Private Sub ChangeVisibleToControl()
        If (IsDALSAVEL2Series()) Then
            Me.lblFrameRate.Visible = True
            Me.cmbFrameRate.Visible = True
        Else
            Me.lblFrameRate.Visible = False
            Me.cmbFrameRate.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the cmbEDID position for the stored code. Bound lists are searched by value, giving
    ''' -1 (no selection) when the list is missing or the code is absent; the plain list takes the
    ''' position from SetEDIDdata, which falls back to 5.
    ''' </summary>
    Private Function GetIndexEDIDData() As Integer
        Dim lIndex As Integer = -1

        If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            If DisplayAndValuePairEDIDDataList Is Nothing Then
                Return lIndex
            End If

            lIndex = GetIndexEDIDDataUHDSeries()
        ElseIf (IsDALSAVEL2Series()) Then
            If DisplayAndValuePairEDIDDataList Is Nothing Then
                Return lIndex
            End If

            lIndex = GetIndexEDIDDataDALSAVEL2Series()
        Else
            lIndex = SetEDIDdata(gChannelNo - 1)
        End If

        Return lIndex
    End Function

    ''' <summary>
    ''' First match wins; -1 means the stored code is not among the UHD list's values.
    ''' </summary>
    Private Function GetIndexEDIDDataUHDSeries() As Integer
        Dim lIndex As Integer = -1
        If DisplayAndValuePairEDIDDataList Is Nothing Then
            Return lIndex
        End If

        For i As Integer = 0 To DisplayAndValuePairEDIDDataList.Count - 1 Step 1
            If (DisplayAndValuePairEDIDDataList.Item(i).Value = gEDID.EDIDPort(gChannelNo - 1).EdidData) Then
                lIndex = i
                Exit For
            End If
        Next

        Return lIndex
    End Function

    ''' <summary>
    ''' Returns -1 when the stored code was left out of the list, for example code 42 on a group
    ''' value other than 101 or 108.
    ''' </summary>
    Private Function GetIndexEDIDDataDALSAVEL2Series() As Integer
        Dim lIndex As Integer = -1
        If DisplayAndValuePairEDIDDataList Is Nothing Then
            Return lIndex
        End If

        For i As Integer = 0 To DisplayAndValuePairEDIDDataList.Count - 1 Step 1
            If (DisplayAndValuePairEDIDDataList.Item(i).Value = gEDID.EDIDPort(gChannelNo - 1).EdidData) Then
                lIndex = i
                Exit For
            End If
        Next

        Return lIndex
    End Function

    ''' <summary>
    ''' Frame-rate changes mark the form dirty the same way as every other combo.
    ''' </summary>
    Private Sub cmbFrameRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFrameRate.SelectedIndexChanged
        If (LoadFlag = 2) Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
End Class

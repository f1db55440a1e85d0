' Provides a modal dialog for editing the settings of one audio output on a connected unit.
' Setting Number refreshes the dialog: it queries the unit, enables the lip-sync control only for
' some board values, and loads the stored values into the controls. Edits are sent to the unit
' straight away as @SLO or @SAS commands, and gSetFlag records that a change was made. gTaskFlag
' marks the dialog as open from Load until Disposed. Board lookups split the flat output index
' across the boards listed in gStatus.AudioWearing.
#Region " インポート "
Imports System.ComponentModel
Imports System.Security.Permissions
#End Region

Public Class AudioBoardSettingsEditForm

#Region " プロパティ "

    ''' <summary>
    ''' One-based output number, defaulting to the first output until a caller sets it.
    ''' </summary>
    Private Property _Number As Integer = 1

    Public Property Number As Integer
        Get
            Return _Number
        End Get
        Set(ByVal value As Integer)
            _Number = value
            ' Every assignment re-queries the unit and reloads the controls, so Number must only
            ' be set once the form's controls exist.
            UpdateDisplay()

        End Set
    End Property

    Public ReadOnly Property Index As Integer
        Get
            Return Number - 1
        End Get
    End Property

    Public ReadOnly Property Channel As Integer
        Get
            ' The EmbeddedAudio helper is always chosen from the first board entry, whatever board
            ' this output is on.
            Dim am = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
            Return am.ConvertIndexToOutputParameter(Index)
        End Get
    End Property

    Private ReadOnly Property Audio As AudioSlotBoardSettings
        Get
            Return AudioSlotBoardStatus
        End Get
    End Property
    Private ReadOnly Property AudioBoard As Integer
        Get
            ' Finds which board slot holds this output, then returns that slot's AudioWearing
            ' value.
            Dim wearingIndex As Object = GetAudioWearingIndex(Me.Index)
            Return gStatus.AudioWearing(wearingIndex)
        End Get
    End Property
    Public Function ShowDialogResult(ByVal number As Integer) As DialogResult
        Dim frm As New AudioBoardSettingsEditForm
        frm.Number = number
        ' Setting Number already refreshed the display, so the unit is queried a second time here;
        ' the caller gets Nothing rather than the dialog's result.
        frm.UpdateDisplay()
        frm.ShowDialog()
        ' 戻り値を設定する。
        Return Nothing
    End Function
#End Region


    Public Sub UpdateDisplay()
        ' The Boolean result of the query is ignored; the controls are loaded from
        ' AudioSlotBoardStatus either way.
        GetParameterFromUnit(Channel)
        ChangeEnabledToControls()
        LoadToControls()
    End Sub
    Private Sub LoadToControls()
        ' Handlers are detached while values are written so that loading does not send @SLO or
        ' @SAS commands back to the unit.
        RemoveEventHandler()
        InitEmbeddedAudioCombobox()
        If AudioBoard = 1 Or AudioBoard = 2 Then
            Dim list = GetOutputLipSyncList()
            ' Only boards 1 and 2 have lip-sync values, matching the enabling rule in
            ' ChangeEnabledToControls.
            numLipSync.Value = list(Index)
        End If
        cmbEmbeddedAudio.SelectedValue = Audio.EmbeddedAudio(Index)
        SetEventHandler()
    End Sub
    Private Sub ChangeEnabledToControls()
        If AudioBoard = 1 Or AudioBoard = 2 Then
            lblOutputLipSync.Enabled = True
            numLipSync.Enabled = True
        Else
            lblOutputLipSync.Enabled = False
            numLipSync.Enabled = False
        End If
    End Sub
#Region "初期化"
    Private Sub InitEmbeddedAudioCombobox()
        ' Binds the list only on the first load, so later refreshes keep the same data source and
        ' only change the selection.
        If cmbEmbeddedAudio.DataSource Is Nothing Then
            Dim boardCount = gStatus.AudioWearing(0)
            Dim am = EmbeddedAudioCreator.GetEmbeddedAudio(boardCount)
            Dim dicList = am.GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs
            cmbEmbeddedAudio.DataSource = dicList
            cmbEmbeddedAudio.DisplayMember = "Key"
            cmbEmbeddedAudio.ValueMember = "Value"
        End If
    End Sub
#End Region

#Region "イベントハンドラ"
    Private Sub SetEventHandler()
        ' Detaching first keeps the handlers from being attached twice across repeated refreshes;
        ' detaching an unattached handler does nothing.
        RemoveEventHandler()
        AddHandler numLipSync.ValueChanged, AddressOf UpdateOutputLipSync
        AddHandler cmbEmbeddedAudio.SelectedIndexChanged, AddressOf UpdateEmbeddedAudio
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler numLipSync.ValueChanged, AddressOf UpdateOutputLipSync
        RemoveHandler cmbEmbeddedAudio.SelectedIndexChanged, AddressOf UpdateEmbeddedAudio
    End Sub
    Private Sub UpdateOutputLipSync(sender As Object, e As EventArgs)
        ' The Decimal value of the control is converted implicitly to the Integer parameter.
        SLOSend(Channel, numLipSync.Value)
        gSetFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = True
    End Sub
    Private Sub UpdateEmbeddedAudio(sender As Object, e As EventArgs)
        SASSend(Channel, cmbEmbeddedAudio.SelectedValue)
        gSetFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = True
    End Sub
#End Region

#Region "アンプ通信"
    Private Function SLOSend(ByVal pOutputNo As Integer, ByVal pNo As Integer) As String
        Dim cmd As String, buf As String
        Dim ret As Integer
        Dim snd_str As String = ""

        ' For example, channel 5 with value 3 produces "@SLO,5,3".
        cmd = "@SLO," & pOutputNo & "," & pNo

        buf = mSendMessage(cmd, True, 3000)
        ' InStr returns 0 when the echoed command is absent, so the reply is returned only if the
        ' unit echoed it and an empty string otherwise.
        ret = InStr(buf, cmd)
        If ret Then
            snd_str = buf
            ret = InStr(buf, "@SLO")
        End If

        Return snd_str
    End Function
    Private Function SASSend(ByVal pOutputNo As Integer, ByVal pNo As Integer) As String
        Dim cmd As String, buf As String
        Dim ret As Integer
        Dim snd_str As String = ""

        cmd = "@SAS," & pOutputNo & "," & pNo

        buf = mSendMessage(cmd, True, 3000)
        ret = InStr(buf, cmd)
        If ret Then
            snd_str = buf
            ret = InStr(buf, "@SAS")
        End If

        Return snd_str
    End Function

#End Region


#Region "パラメータ取得"

    Public Function GetParameterFromUnit(ByVal pOutputNo As Integer) As Boolean
        ' Stops at the first failed query, so the embedded-audio query is sent only after the
        ' lip-sync query succeeds.
        If GetOutputLipSyncFromUnit() = False Then Return False
        If GetEmbeddedAudioFromUnit(pOutputNo) = False Then Return False
        Return True
    End Function
    Private Function GetOutputLipSyncFromUnit() As Boolean
        Dim cmd As String, buf As String
        Dim ret As Integer
        cmd = "@GLO"
        buf = mSendMessage(cmd, True, 3000)
        ret = InStr(buf, cmd)
        Return ret > 0
    End Function
    Private Function GetEmbeddedAudioFromUnit(ByVal pOutputNo As Integer) As Boolean
        Dim cmd As String, buf As String
        Dim ret As Integer
        cmd = "@GAS," & pOutputNo

        buf = mSendMessage(cmd, True, 3000)
        ret = InStr(buf, cmd)
        Return ret > 0
    End Function

#End Region

#Region "状態変更イベント"
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
#End Region

#Region "ロード・クローズイベント"
    Private Sub AudioBoardSettingsEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.STR_OUT & " " & Number
        ' gTaskFlag stays set while the dialog exists, and gSetFlag is cleared so it only reflects
        ' edits made in this session.
        gTaskFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = True
        gSetFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = False
    End Sub
    Private Sub AudioBoardSettingsEditForm_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_AUDIO_BOARD_SETTING_EDIT) = False
    End Sub
#End Region

#Region "キーイベント"
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim currentActiveControl As Control = Me.ActiveControl
        Try
            If currentActiveControl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", currentActiveControl.Name)
                ' 現在アクティブなコントロールがボタンの場合、デフォルトのキー処理を行う。
                If currentActiveControl.GetType Is GetType(Button) Then
                    ' Buttons keep the default handling so that Enter still clicks them.
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' RETURNキーが押されたとき、TABキーが押されたときと同じ処理をする。
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Enter moves focus like Tab, and Shift+Enter moves backwards; any exception is
                ' caught and the function returns False.
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try
    End Function

#End Region


#Region "Audioカード関連"

    Private Function GetOutputLipSyncList()
        Dim outputLipSyncList = Audio.OutputLipSync
        Dim list As New List(Of Integer)

        Dim am = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
        For i = 0 To gAudioBoardMax - 1
            Dim count = am.GetOutputCount(gStatus.AudioWearing(i))
            ' OutputLipSync holds blocks of 12 per board, and only the first count entries of each
            ' are kept. With 8 outputs on board 0 and 4 on board 1, the list holds elements 0–7
            ' and 12–15, so Index 9 reads element 13.
            Dim ch As IEnumerable(Of Integer) = outputLipSyncList.Skip(i * 12).Take(count)
            list.AddRange(ch)
        Next
        Return list
    End Function
    Private Function GetAudioWearingIndex(ByVal channelIndex As Integer)
        Dim am = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
        Dim counts As IEnumerable(Of Integer) = Enumerable.Range(0, gAudioBoardMax).Select(Function(s) am.GetOutputCount(gStatus.AudioWearing(s)))
        ' Starting at -1 makes the running total the last index on each board. With counts 8 and
        ' 4, index 9 is past 7 but within 11, giving board 1. An index past every board gives -1.
        Dim maxIndex = -1
        For i = 0 To gAudioBoardMax - 1
            maxIndex += counts.ElementAtOrDefault(i)
            If channelIndex <= maxIndex Then
                Return i
            End If
        Next
        Return -1
    End Function
#End Region
End Class

''' <summary>
''' Edits the output scaler settings of output gChannelNo (1-based) and sends each change to the
''' unit as soon as it is made. gOutputTiming(gChannelNo - 1) follows every acknowledged send.
''' </summary>
Public Class frmVideoOutputTimingEdit

    ''' <summary>
    ''' Stays 0 while the controls are filled, so the values DisplayMe sets are never sent back.
    ''' </summary>
    Private LoadFlag As Integer

    ''' <summary>
    ''' Set commands of the output-timing items, in the order a whole output is sent.
    ''' </summary>
    Friend Shared ReadOnly TimingItems() As String = {"@SOT", "@SOA", "@SFA", "@SEN", "@SVW"}

    ''' <summary>
    ''' One set command built from gOutputTiming(pNo - 1): "@SOT,o,auto,resolution" as the C#
    ''' OutputResolutionCommand builds it, and "@SOA" with the picture fields in @GOA order (zoom in
    ''' thousandths, position in tenths, as stored).
    ''' </summary>
    Friend Shared Function TimingCommand(pItem As String, pNo As Integer) As String
        Dim v As Object()
        With gOutputTiming(pNo - 1)
            Select Case pItem
                Case "@SOT" : v = {.ResolutionMode, .Resolution}
                Case "@SOA" : v = {.Aspect, .TestPattern, .H_Zoom, .V_Zoom, .H_Pos, .V_Pos, .MaskColorR, .MaskColorG, .MaskColorB,
                                   .BackColorR, .BackColorG, .BackColorB}
                Case "@SFA" : v = {.FadeOutIn}
                Case "@SEN" : v = {.HDCPmode}
                Case Else : v = {.VideoWallHType, .VideoWallVType, .VideoWallHPosition, .VideoWallVPosition}
            End Select
        End With
        Return pItem & "," & pNo & "," & String.Join(",", v)
    End Function

    ''' <summary>
    ''' Resolution codes 1 to 25 of Resolution_H_V, listed at index code - 1.
    ''' </summary>
    Friend Shared Function ResolutionItems() As String()
        Return Enumerable.Range(1, 25).Select(Function(r) r & ": " & Resolution_H_V(r)(0) & "x" & Resolution_H_V(r)(1)).ToArray()
    End Function

    Friend Shared Function AspectItems() As String()
        Return {My.Resources.STR_Aspect_Auto, My.Resources.STR_FULL, "4:3", "5:3", "5:4", "16:9", "16:10", "16:9 LT"}
    End Function

    Friend Shared Function PatternItems() As String()
        Return {My.Resources.STR_OFF, "1", "2", "3", "4", "5", "6", "7", "8"}
    End Function

    Friend Shared Function OnOffItems() As String()
        Return {My.Resources.STR_OFF, My.Resources.STR_ON}
    End Function

    ''' <summary>
    ''' Listed by value, as frmVideoOutputSettingEdit sends them with @SEN.
    ''' </summary>
    Friend Shared Function HDCPItems() As String()
        If IsDALSAVEL2Series() Then
            Return {My.Resources.STR_HDCP2_2, My.Resources.STR_HDCP1_4, My.Resources.STR176, My.Resources.STR_HDCPDisable}
        End If
        Return {My.Resources.STR_DISABLE, My.Resources.STR_ENABLE}
    End Function

    Private Sub SetIndex(pCmb As ComboBox, pValue As Integer)
        pCmb.SelectedIndex = IIf(pValue >= 0 AndAlso pValue < pCmb.Items.Count, pValue, -1)
    End Sub

    Private Sub DisplayMe()
        Dim wFlag As Integer = LoadFlag
        LoadFlag = 0
        With gOutputTiming(gChannelNo - 1)
            chkAuto.Checked = (.ResolutionMode = 1)
            SetIndex(cmbResolution, .Resolution - 1)
            SetIndex(cmbAspect, .Aspect)
            SetIndex(cmbTestPattern, .TestPattern)
            ' Zoom is stored in thousandths and shown in percent; position is stored in tenths.
            mSetValue(NumSizeH, .H_Zoom / 10)
            mSetValue(NumSizeV, .V_Zoom / 10)
            mSetValue(NumPositionH, .H_Pos / 10)
            mSetValue(NumPositionV, .V_Pos / 10)
            mSetValue(NumBackR, .BackColorR)
            mSetValue(NumBackG, .BackColorG)
            mSetValue(NumBackB, .BackColorB)
            SetIndex(cmbFadeOutIn, .FadeOutIn)
            SetIndex(cmbHDCP, .HDCPmode)
            mSetValue(numWallH, .VideoWallHType)
            mSetValue(numWallV, .VideoWallVType)
            mSetValue(numWallHPos, .VideoWallHPosition)
            mSetValue(numWallVPos, .VideoWallVPosition)
        End With
        LoadFlag = wFlag
    End Sub

    Private Sub StoreMe()
        With gOutputTiming(gChannelNo - 1)
            .ResolutionMode = IIf(chkAuto.Checked, 1, 0)
            .Resolution = cmbResolution.SelectedIndex + 1
            .Aspect = cmbAspect.SelectedIndex
            .TestPattern = cmbTestPattern.SelectedIndex
            .H_Zoom = CInt(NumSizeH.Value * 10)
            .V_Zoom = CInt(NumSizeV.Value * 10)
            .H_Pos = CInt(NumPositionH.Value * 10)
            .V_Pos = CInt(NumPositionV.Value * 10)
            .BackColorR = NumBackR.Value
            .BackColorG = NumBackG.Value
            .BackColorB = NumBackB.Value
            .FadeOutIn = cmbFadeOutIn.SelectedIndex
            .HDCPmode = cmbHDCP.SelectedIndex
            .VideoWallHType = numWallH.Value
            .VideoWallVType = numWallV.Value
            .VideoWallHPosition = numWallHPos.Value
            .VideoWallVPosition = numWallVPos.Value
        End With
    End Sub

    Private Sub frmVideoOutputTimingEdit_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_OUTPUTTIMING_EDIT) = False
    End Sub

    Private Sub frmVideoOutputTimingEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFlag = 0
        Me.Text = My.Resources.STR_OUT & " " & gChannelNo
        gTaskFlag(TASK_OUTPUTTIMING_EDIT) = True
        ' Cleared on open; an acknowledged send from this dialog or its picture panel sets it.
        gSetFlag(TASK_OUTPUTTIMING_EDIT) = False
        cmbResolution.Items.AddRange(ResolutionItems())
        cmbAspect.Items.AddRange(AspectItems())
        cmbTestPattern.Items.AddRange(PatternItems())
        cmbFadeOutIn.Items.AddRange(OnOffItems())
        cmbHDCP.Items.AddRange(HDCPItems())
        DisplayMe()
        DalsaVel2SeriesOutputPictureAdjustmentPanel1.Visible = IsDALSAVEL2Series()
        If IsDALSAVEL2Series() Then DalsaVel2SeriesOutputPictureAdjustmentPanel1.UpdateDisplay()
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Each control carries the set command of its item in Tag. A refused resolution puts the
    ''' controls back; a send without echo keeps the stored values and shows STR003 in the strip.
    ''' </summary>
    Private Sub Item_Changed(sender As Object, e As EventArgs) Handles chkAuto.CheckedChanged, cmbResolution.SelectedIndexChanged,
            cmbAspect.SelectedIndexChanged, cmbTestPattern.SelectedIndexChanged, NumSizeH.ValueChanged, NumSizeV.ValueChanged,
            NumPositionH.ValueChanged, NumPositionV.ValueChanged, NumBackR.ValueChanged, NumBackG.ValueChanged, NumBackB.ValueChanged,
            cmbFadeOutIn.SelectedIndexChanged, cmbHDCP.SelectedIndexChanged, numWallH.ValueChanged, numWallV.ValueChanged,
            numWallHPos.ValueChanged, numWallVPos.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        Dim i As Integer = gChannelNo - 1
        If sender Is cmbResolution AndAlso ParamLimitOutput(cmbResolution, i, cmbResolution.SelectedIndex + 1) = False Then
            DisplayMe()
            Exit Sub
        End If
        Dim wOld As tagOutputTiming = gOutputTiming(i)
        StoreMe()
        If mSendCommands({TimingCommand(CStr(CType(sender, Control).Tag), gChannelNo)}) Then
            gSetFlag(TASK_OUTPUTTIMING_EDIT) = True
        Else
            gOutputTiming(i) = wOld
            ToolStripOutputTimingEdit()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If LoadFlag = 2 Then Me.Close()
    End Sub

End Class

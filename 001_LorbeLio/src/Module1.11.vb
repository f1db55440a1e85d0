Option Strict Off

' Applies the unit's replies and set echoes for status, input/output settings and timing, EDID,
' bitmap, multi-window, audio board, LAN/RS-232C and key lock (layouts: PROTOCOL.md §2.3-§2.12).
Partial Module Module1

    ''' <summary>
    ''' Called by mCheckMessage for the headers it does not handle itself. A get reply and the echo
    ''' of a set share one layout per item ("@Gxx,ch,values" / "@Sxx,ch,values"), so both go through
    ''' mSetItem. A reply with too few fields or a field that is not a number changes nothing.
    ''' </summary>
    Friend Sub mCheckMessageSettings(msg As String)
        Dim s(511) As String
        Dim h As String = Mid(msg, 2, 3)
        Dim c As String = Mid(h, 2, 2)
        Try
            Dim n As Integer = mGetParamString(msg, s)
            Select Case h
                Case "GII"
                    If n >= gInputChannelMax Then GetInputSignal(s, gInputChannelMax)
                    Exit Sub
                Case "GOI"
                    If n >= gOutputChannelMax Then GetMonitorStatus(s, gOutputChannelMax)
                    Exit Sub
                Case "GIS", "GOS"
                    ' "@GIS,i,0,code": decoded as entry i of a list, the entries before it are kept.
                    Dim i As Integer
                    If n <> 3 OrElse s(1) <> "0" OrElse Not Integer.TryParse(s(0), i) OrElse i < 1 OrElse i > 64 Then Exit Sub
                    Dim code(s.Length - 1) As String
                    code(i - 1) = s(2)
                    Dim a As Array = If(h = "GIS", CType(gStatus.Input, Array), gStatus.Monitor)
                    Dim keep As Array = a.Clone()
                    If h = "GIS" Then GetInputSignal(code, i) Else GetMonitorStatus(code, i)
                    Array.Copy(keep, a, i - 1)
                    Exit Sub
                Case "GDG"
                    ' "@GDG,@BD,o,flag" is read as "@GBD,o,flag".
                    If s(0) <> "@BD" Then Exit Sub
                    msg = "@GBD" & Mid(msg, 9) : c = "BD"
            End Select

            Dim v() As Integer = mGetValues(msg, 1)
            If v Is Nothing Then Exit Sub

            Select Case h
                Case "GIQ", "GDT", "GHE", "GAW", "GDU", "GAG", "GVF", "GED", "GEC", "GDI", "GHZ", "GSP"
                    mSetList(c, gInputChannelMax, v)
                Case "GEQ", "GDM", "GHM", "GMK", "GDO", "GDC", "GAM", "GDF", "GGO", "GBM", "GPB"
                    mSetList(c, gOutputChannelMax, v)
                Case "GIG"
                    mSetList(c, gInputChannelMax \ 4, v)
                Case "GOG"
                    mSetList(c, gOutputChannelMax \ 4, v)
                Case "GLO"
                    ' One value per video output, then the audio board outputs (slot x 12 + k).
                    mSetList(c, gOutputChannelMax, v)
                    For j As Integer = gOutputChannelMax To Math.Min(n, gOutputChannelMax + AudioSlotBoardStatus.OutputLipSync.Length) - 1
                        AudioSlotBoardStatus.OutputLipSync(j - gOutputChannelMax) = v(j)
                    Next
                Case "GBS", "GST"
                    ' "@GBS,side,board,temp,volt[,tstat]"; on the DALSAVEL2 series "@GST,i,v" is the
                    ' input saturation.
                    If h = "GST" AndAlso IsDALSAVEL2Series() Then
                        mSetChannel(c, v)
                    ElseIf n >= 4 Then
                        Dim b() As tagBoard = Choose(v(0) + 1, gStatus.InBoard, gStatus.OutBoard, gStatus.AudioBoard)
                        b(v(1) - 1).Temperature = v(2)
                        b(v(1) - 1).Voltage = v(3)
                        If n > 4 Then b(v(1) - 1).TemperatureStatus = v(4)
                    End If
                Case "GIP", "SIP"
                    If n = 4 Then gPort.LanPort.IPAddress = v
                Case "GSB", "SSB"
                    If n = 4 Then gPort.LanPort.SubNetMask = v
                Case "GGW", "SGW"
                    If n = 4 Then gPort.LanPort.Gateway = v
                Case "GLP", "SLP"
                    If n = 2 Then gPort.LanPort.TCPPortNo = v(0) : gPort.LanPort.HomePage = v(1)
                Case "GLD", "SLD"
                    If n = 2 AndAlso v(0) = 1 Then gPort.LanPort.AutomaticDisconnectionTime = v(1)
                Case "GCT", "SCT"
                    If n = 4 Then gPort.ComPort.Bps = v(0) : gPort.ComPort.DataBit = v(1) : gPort.ComPort.ParityBit = v(2) : gPort.ComPort.StopBit = v(3)
                Case "G++", "S++"
                    gPort.ComPort.ChTransmission = v
                Case "G--", "S--"
                    gPort.LanPort.ChTransmission = v
                Case "G+R", "S+R"
                    If n = 1 Then gPort.ComPort.ChRecieve = v(0)
                Case "G-R", "S-R"
                    If n = 1 Then gPort.LanPort.ChRecieve = v(0)
                Case "G+S", "S+S"
                    If n = 1 Then gPort.ComPort.mode = v(0)
                Case "G-S", "S-S"
                    If n = 1 Then gPort.LanPort.mode = v(0)
                Case "GLM", "SLM"
                    If n = 3 Then Array.Copy(v, gOthers.KeyLock, 3)
                Case "GLS", "SLS"
                    If n = 1 Then gOthers.KeyLockState = v(0)
                Case "GZP", "GBT"
                    If IsBitmap4FarmVersion() Then mSetChannel(c, v) Else mSetList(c, gOutputChannelMax, v)
                Case Else
                    If Left(h, 1) = "G" OrElse Left(h, 1) = "S" Then mSetChannel(c, v)
            End Select
        Catch ex As Exception
            Console.WriteLine("mCheckMessageSettings " & msg & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A list over channels (or boards): item ch takes the values from ch x width on.
    ''' </summary>
    Private Sub mSetList(c As String, cnt As Integer, v() As Integer)
        Dim w As Integer = mItemWidth(c)
        If v.Length < cnt * w Then Exit Sub
        For ch As Integer = 0 To cnt - 1
            mSetItem(c, ch, v, ch * w)
        Next
    End Sub

    ''' <summary>
    ''' "xx,ch,values" of one channel. Bitmap items also come for slots 1..4 at once
    ''' ("ch,v1..v4") or for one slot k ("ch,k,v").
    ''' </summary>
    Private Sub mSetChannel(c As String, v() As Integer)
        Dim w As Integer = mItemWidth(c)
        Dim n As Integer = v.Length
        If n < 2 Then Exit Sub
        If c = "EF" AndAlso n = 2 AndAlso v(1) = -3 Then gInputTiming(v(0) - 1).Signal = False
        If n = 1 + w Then mSetItem(c, v(0) - 1, v, 1)
        If c = "ZP" OrElse c = "BT" OrElse c = "BB" Then
            If n = 1 + 4 * w Then
                For j As Integer = 0 To 3
                    mSetItem(c, v(0) - 1, v, 1 + j * w, j)
                Next
            End If
            If n = 2 + w Then mSetItem(c, v(0) - 1, v, 2, v(1) - 1)
        End If
    End Sub

    Private Function mItemWidth(c As String) As Integer
        Select Case c
            Case "AG", "GO", "PI", "SI" : Return 2
            Case "IC", "OC", "BB", "EB", "FC" : Return 3
            Case "OP", "QP" : Return 4
            Case "EF" : Return 13
            Case "AF" : Return 14
            Case "OA" : Return 20
            Case "OH" : Return 25
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' Stores item c of channel ch (0-based; a board index for IG/OG, an audio board parameter
    ''' 301.. for LO/AS) from v(k) on.
    ''' </summary>
    Private Sub mSetItem(c As String, ch As Integer, v() As Integer, k As Integer, Optional slot As Integer = 0)
        Dim x As Integer = v(k)
        Select Case c
            Case "IQ" : gInput.InputPort(ch).Equlaizer = x
            Case "DT" : gInput.InputPort(ch).SignalCheck = x
            Case "HE" : gInput.InputPort(ch).HDCP = x
            Case "AW" : gInput.InputPort(ch).AudioStableWait = x
            Case "DU" : gInput.InputPort(ch).SDIDualStreamSelect = x
            Case "IG" : gInput.InputPort(ch).SDIInputGearBoxMode = x
            Case "AG" : gInput.InputPort(ch).SDIInputAudioGroup = New SDIInputAudioGroup(x, v(k + 1))
            Case "VF", "ED" : gEDID.EDIDPort(ch).EdidData = x
            Case "EC" : gEDID.EDIDPort(ch).External = x
            Case "DI" : gEDID.EDIDPort(ch).DeepColor = x
            Case "HZ" : gEDID.EDIDPort(ch).FrameRate = x
            Case "SP" : gEDID.EDIDPort(ch).AudioChannel = x
            Case "AF"
                ' "0,pcm,1,ac3,...,6,truehd"
                If Enumerable.Range(0, 7).Any(Function(j) v(k + 2 * j) <> j) Then Exit Sub
                With gEDID.EDIDPort(ch)
                    .LinearPCM = v(k + 1) : .AC3 = v(k + 3) : .AAC = v(k + 5) : .Dolby = v(k + 7)
                    .DTS = v(k + 9) : .DTS_HD = v(k + 11) : .DolbyTrueHD = v(k + 13)
                End With
            Case "EF"
                With gInputTiming(ch)
                    .H_POS = x : .H_SIZE = v(k + 1) : .V_POS = v(k + 2) : .V_SIZE = v(k + 3) : .Aspect = v(k + 4)
                    .ContrastR = v(k + 5) : .ContrastG = v(k + 6) : .ContrastB = v(k + 7) : .Brightness = v(k + 8)
                    .Gamma = v(k + 9) : .Sharpness = v(k + 10) : .Hue = v(k + 11) : .Saturation = v(k + 12)
                End With
            Case "PI" : gInputTiming(ch).H_POS = x : gInputTiming(ch).V_POS = v(k + 1)
            Case "SI" : gInputTiming(ch).H_SIZE = x : gInputTiming(ch).V_SIZE = v(k + 1)
            Case "AP" : gInputTiming(ch).Aspect = x
            Case "IC" : gInputTiming(ch).ContrastR = x : gInputTiming(ch).ContrastG = v(k + 1) : gInputTiming(ch).ContrastB = v(k + 2)
            Case "IB" : gInputTiming(ch).Brightness = x
            Case "GM" : gInputTiming(ch).Gamma = x
            Case "FL" : gInputTiming(ch).Sharpness = x
            Case "HU" : gInputTiming(ch).Hue = x
            Case "ST", "SR" : gInputTiming(ch).Saturation = x
            Case "EQ" : gOutput.OutputPort(ch).Equalizer = x
            Case "DM" : gOutput.OutputPort(ch).OutputMode = x
            Case "HM" : gOutput.OutputPort(ch).OutputHDMIMode = x
            Case "MK" : gOutput.OutputPort(ch).OutputHotPulgMask = x
            Case "DO" : gOutput.OutputPort(ch).AudioDigitalOutput = x
            Case "DC" : gOutput.OutputPort(ch).DeepColor = x
            Case "AM" : gOutput.OutputPort(ch).Mute = x
            Case "UY" : gOutput.OutputPort(ch).SyncOutput = x
            Case "BO" : gOutput.OutputPort(ch).VideoOutput = x
            Case "DF" : gOutput.OutputPort(ch).SDIFormatConvert = x
            Case "OG" : gOutput.OutputPort(ch).SDIOutputMode = x
            Case "GO" : gOutput.OutputPort(ch).SDIAudioGroup = New SDIOutputAudioGroup(x, v(k + 1))
            Case "LO"
                If ch < 300 Then
                    gOutput.OutputPort(ch).LipSync = x
                Else
                    AudioSlotBoardStatus.UpdateLipSync(EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).ConvertOutputParameterToIndex(ch + 1), x)
                End If
            Case "AS"
                If ch < 300 Then
                    gOutput.OutputPort(ch).EmbeddedAudio = x
                Else
                    AudioSlotBoardStatus.EmbeddedAudio(EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).ConvertOutputParameterToIndex(ch + 1)) = x
                End If
            Case "FA" : gOutputTiming(ch).FadeOutIn = x
            Case "EN" : gOutputTiming(ch).HDCPmode = x
            Case "OB" : gOutputTiming(ch).Brightness = x
            Case "OC" : gOutputTiming(ch).ContrastR = x : gOutputTiming(ch).ContrastG = v(k + 1) : gOutputTiming(ch).ContrastB = v(k + 2)
            Case "OA", "OH"
                ' @GOA: resolution mode and code, aspect, test pattern, zoom H/V, position H/V, mask RGB,
                ' back RGB, contrast RGB, brightness, fade, HDCP; @GOH adds the video wall (4) and sync.
                With gOutputTiming(ch)
                    .ResolutionMode = x : .Resolution = v(k + 1) : .Aspect = v(k + 2) : .TestPattern = v(k + 3)
                    .H_Zoom = v(k + 4) : .V_Zoom = v(k + 5) : .H_Pos = v(k + 6) : .V_Pos = v(k + 7)
                    .MaskColorR = v(k + 8) : .MaskColorG = v(k + 9) : .MaskColorB = v(k + 10)
                    .BackColorR = v(k + 11) : .BackColorG = v(k + 12) : .BackColorB = v(k + 13)
                    .ContrastR = v(k + 14) : .ContrastG = v(k + 15) : .ContrastB = v(k + 16)
                    .Brightness = v(k + 17) : .FadeOutIn = v(k + 18) : .HDCPmode = v(k + 19)
                    If c = "OH" Then
                        .VideoWallHType = v(k + 20) : .VideoWallVType = v(k + 21) : .VideoWallHPosition = v(k + 22)
                        .VideoWallVPosition = v(k + 23) : .VideoSyncProcessing = v(k + 24)
                    End If
                End With
            Case "BM" : gBitmapConfig(ch, 0).Status = x
            Case "PB" : gBitmapConfig(ch, 0).PowerOnBitmap = x
            Case "ZP" : gBitmapConfig(ch, slot).Position = x
            Case "BT" : gBitmapConfig(ch, slot).Aspect = x
            Case "BB" : gBitmapConfig(ch, slot).Red = x : gBitmapConfig(ch, slot).Green = v(k + 1) : gBitmapConfig(ch, slot).Blue = v(k + 2)
            Case "WP" : MultiWindows(ch \ 4).Priorities(ch Mod 4) = x
            Case "OP", "QP", "WA", "EB", "BD", "SE", "WV", "TO", "TS", "FW", "FC", "EW"
                ' Multi-window, per output: OP window and QP image "h,v,width,height", EB back and FC
                ' border colour "r,g,b", the others one value.
                With MultiWindows(ch \ 4).Windows(ch Mod 4)
                    Select Case c
                        Case "OP" : .Position = New BRIVIRIO.VideoPosition(x, v(k + 1)) : .Size = New BRIVIRIO.VideoSize(v(k + 2), v(k + 3))
                        Case "QP" : .ImagePosition = New BRIVIRIO.VideoPosition(x, v(k + 1)) : .ImageSize = New BRIVIRIO.VideoSize(v(k + 2), v(k + 3))
                        Case "EB" : .BackColor = New BRIVIRIO.RGBColor(x, v(k + 1), v(k + 2))
                        Case "FC" : .BorderColor = New BRIVIRIO.RGBColor(x, v(k + 1), v(k + 2))
                        Case "WA" : .Aspect = x
                        Case "BD" : .BackColorOff = x
                        Case "SE" : .VideoSwitchingEffect = x
                        Case "WV" : .Enabled = x
                        Case "TO" : .OverlayTextPosition = x
                        Case "TS" : .OverlayTextSize = x
                        Case "FW" : .BorderSize = x
                        Case "EW" : .VideoSync = x
                    End Select
                End With
        End Select
    End Sub

End Module

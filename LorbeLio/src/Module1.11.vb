Option Strict Off

' Applies the unit's replies and set echoes for status, input/output settings and timing, EDID,
' bitmap, multi-window, audio board, LAN/RS-232C and key lock (layouts: PROTOCOL.md §2.3-§2.12).
Partial Module Module1

    ''' <summary>
    ''' Called by mCheckMessage for the headers it does not handle itself. A get reply and the echo
    ''' of a set share one layout per item ("@Gxx,ch,values" / "@Sxx,ch,values"), so both go through
    ''' mSetItem. A reply with too few fields or a field that is not a number changes nothing.
    ''' </summary>
    Friend Sub mCheckMessageSettings(pMsg As String)
        Dim lParamString(511) As String
        ' Sized for up to 512 fields; lCount below is the number of fields mGetParamString found
        ' after the header, the same count mGetValues relies on.
        Dim lHeader As String = Mid(pMsg, 2, 3)
        ' lHeader is the three letters after the "@" and lItem drops the G or S from them, so
        ' "@GEQ,..." and "@SEQ,..." both give "EQ" and both reach the same mSetItem case.
        Dim lItem As String = Mid(lHeader, 2, 2)
        Try
            Dim lCount As Integer = mGetParamString(pMsg, lParamString)
            ' This first Select handles the replies whose fields are not all whole numbers, or
            ' that must be rewritten before mGetValues parses them; the cases that end in Exit Sub
            ' never reach the numeric parse.
            Select Case lHeader
                Case "GII"
                    ' The status codes go to GetInputSignal as strings, one per input, and only
                    ' when the reply has at least one field per input; a shorter list changes
                    ' nothing.
                    If lCount >= gInputChannelMax Then GetInputSignal(lParamString, gInputChannelMax)
                    Exit Sub
                Case "GOI"
                    If lCount >= gOutputChannelMax Then GetMonitorStatus(lParamString, gOutputChannelMax)
                    Exit Sub
                Case "GIS", "GOS"
                    ' "@GIS,i,0,code": decoded as entry i of a list, the entries before it are kept. The
                    ' DALSAVEL2 series adds the input's HDCP (as @GHE) and temperature (as @GBS) for frmStatus.
                    Dim lCh As Integer
                    ' And binds tighter than OrElse, so this accepts three fields, or five fields
                    ' for GIS only. The second field must be "0" and the channel a whole number
                    ' from 1 to 64. For example, "@GIS,5,0,code" gives lCh 5.
                    If lCount <> 3 And (lCount <> 5 Or lHeader <> "GIS") OrElse lParamString(1) <> "0" OrElse Not Integer.TryParse(lParamString(0), lCh) OrElse lCh < 1 OrElse lCh > 64 Then Exit Sub
                    ' The array is as long as the field buffer, and only entry lCh-1 holds a code,
                    ' so the decoder finds this channel's code where it would sit in a full list.
                    Dim lCode(lParamString.Length - 1) As String
                    lCode(lCh - 1) = lParamString(2)
                    Dim lStatus As Array = If(lHeader = "GIS", CType(gStatus.Input, Array), gStatus.Monitor)
                    ' The snapshot is taken before decoding, so the Array.Copy below can write
                    ' back indexes 0 to lCh-2 over whatever the decoder put there; indexes from
                    ' lCh on are left as the decoder wrote them.
                    Dim lKeep As Array = lStatus.Clone()
                    If lHeader = "GIS" Then GetInputSignal(lCode, lCh) Else GetMonitorStatus(lCode, lCh)
                    Array.Copy(lKeep, lStatus, lCh - 1)
                    If lCount = 5 Then
                        ' Choose returns Nothing for an index outside 1 to 3, and the If then
                        ' shows "---". A field of 0, 1 or 2 picks the first, second or third text.
                        gStatus.Input(lCh - 1).Status4 = If(Choose(Val(lParamString(3)) + 1, My.Resources.STR_DISABLE, My.Resources.STR_HDCP1_4, My.Resources.STR_HDCP2_2), "---")
                        ' A field of "3456" shows as "34.56 ゜C": the first two characters, a dot,
                        ' then the next two.
                        gStatus.Input(lCh - 1).Status5 = If(lParamString(4) = "-1", "---", Mid(lParamString(4), 1, 2) & "." & Mid(lParamString(4), 3, 2) & " ゜C")
                    End If
                    Exit Sub
                Case "GDG"
                    ' "@GDG,@BD,o,flag" is read as "@GBD,o,flag".
                    If lParamString(0) <> "@BD" Then Exit Sub
                    ' "@GDG,@BD," is nine characters, so Mid from 9 keeps the comma and the rest,
                    ' e.g. "@GDG,@BD,3,1" becomes "@GBD,3,1". lHeader stays "GDG", so the second
                    ' Select sends it through Case Else to mSetChannel with item "BD".
                    pMsg = "@GBD" & Mid(pMsg, 9) : lItem = "BD"
            End Select

            ' From here on every field must be a whole number. One that is not, or an empty field
            ' list, drops the whole reply.
            Dim lParam() As Integer = mGetValues(pMsg, 1)
            If lParam Is Nothing Then Exit Sub

            Select Case lHeader
                ' These are per-input lists: each input in order, each taking mItemWidth values.
                ' For example, GAG carries two values per input, so eight inputs need 16 values.
                Case "GIQ", "GDT", "GHE", "GAW", "GDU", "GAG", "GVF", "GED", "GEC", "GDI", "GHZ", "GSP"
                    mSetList(lItem, gInputChannelMax, lParam)
                Case "GEQ", "GDM", "GHM", "GMK", "GDO", "GDC", "GAM", "GDF", "GGO", "GBM", "GPB"
                    mSetList(lItem, gOutputChannelMax, lParam)
                ' One entry per board of four channels, using integer division: 16 inputs give 4
                ' entries, and 18 inputs also give 4.
                Case "GIG"
                    mSetList(lItem, gInputChannelMax \ 4, lParam)
                Case "GOG"
                    mSetList(lItem, gOutputChannelMax \ 4, lParam)
                Case "GLO"
                    ' One value per video output, then the audio board outputs (slot x 12 + k).
                    mSetList(lItem, gOutputChannelMax, lParam)
                    ' The values past the video outputs fill the audio board's lip-sync array. The
                    ' loop is bounded by both the field count and that array's length. With 8
                    ' outputs, 20 fields and an array of 24, lNo runs from 8 to 19 and writes
                    ' indexes 0 to 11.
                    For lNo As Integer = gOutputChannelMax To Math.Min(lCount, gOutputChannelMax + AudioSlotBoardStatus.OutputLipSync.Length) - 1
                        AudioSlotBoardStatus.OutputLipSync(lNo - gOutputChannelMax) = lParam(lNo)
                    Next
                Case "GBS", "GST"
                    ' "@GBS,side,board,temp,volt[,tstat]"; on the DALSAVEL2 series "@GST,i,v" is the
                    ' input saturation.
                    If lHeader = "GST" AndAlso IsDALSAVEL2Series() Then
                        ' mSetChannel maps "ST" to input saturation through mSetItem.
                        mSetChannel(lItem, lParam)
                    ElseIf lCount >= 4 Then
                        ' Side 0, 1 or 2 picks the input, output or audio boards. For any other
                        ' side Choose gives Nothing, the indexing below throws, and the Catch logs
                        ' it. Board numbers in the reply are 1-based.
                        Dim lBoard() As tagBoard = Choose(lParam(0) + 1, gStatus.InBoard, gStatus.OutBoard, gStatus.AudioBoard)
                        lBoard(lParam(1) - 1).Temperature = lParam(2)
                        lBoard(lParam(1) - 1).Voltage = lParam(3)
                        If lCount > 4 Then lBoard(lParam(1) - 1).TemperatureStatus = lParam(4)
                    End If
                Case "GIP", "SIP"
                    ' The whole four-value array becomes the address, one value per octet; a count
                    ' other than four is ignored.
                    If lCount = 4 Then gPort.LanPort.IPAddress = lParam
                Case "GSB", "SSB"
                    If lCount = 4 Then gPort.LanPort.SubNetMask = lParam
                Case "GGW", "SGW"
                    If lCount = 4 Then gPort.LanPort.Gateway = lParam
                Case "GLP", "SLP"
                    ' The first value is the TCP port and the second the home page setting.
                    If lCount = 2 Then gPort.LanPort.TCPPortNo = lParam(0) : gPort.LanPort.HomePage = lParam(1)
                Case "GLD", "SLD"
                    ' The time is stored only when the first value is 1; any other first value
                    ' leaves the stored time as it was.
                    If lCount = 2 AndAlso lParam(0) = 1 Then gPort.LanPort.AutomaticDisconnectionTime = lParam(1)
                Case "GCT", "SCT"
                    If lCount = 4 Then gPort.ComPort.Bps = lParam(0) : gPort.ComPort.DataBit = lParam(1) : gPort.ComPort.ParityBit = lParam(2) : gPort.ComPort.StopBit = lParam(3)
                Case "G++", "S++"
                    ' These two transmission lists take the parsed array as it stands, at any
                    ' length.
                    gPort.ComPort.ChTransmission = lParam
                Case "G--", "S--"
                    gPort.LanPort.ChTransmission = lParam
                Case "G+R", "S+R"
                    If lCount = 1 Then gPort.ComPort.ChRecieve = lParam(0)
                Case "G-R", "S-R"
                    If lCount = 1 Then gPort.LanPort.ChRecieve = lParam(0)
                Case "G+S", "S+S"
                    If lCount = 1 Then gPort.ComPort.mode = lParam(0)
                Case "G-S", "S-S"
                    If lCount = 1 Then gPort.LanPort.mode = lParam(0)
                Case "GLM", "SLM"
                    ' Copies exactly three values into KeyLock; a reply of any other length
                    ' changes nothing.
                    If lCount = 3 Then Array.Copy(lParam, gOthers.KeyLock, 3)
                Case "GLS", "SLS"
                    If lCount = 1 Then gOthers.KeyLockState = lParam(0)
                Case "GZP", "GBT"
                    ' Where IsBitmap4FarmVersion holds, the reply is per channel with slots (see
                    ' mSetChannel); otherwise it is one value per output.
                    If IsBitmap4FarmVersion() Then mSetChannel(lItem, lParam) Else mSetList(lItem, gOutputChannelMax, lParam)
                Case Else
                    ' Every other get or set header is read as "ch,values" for one channel,
                    ' including the rewritten "@GDG,@BD" reply; headers starting with any other
                    ' letter are ignored.
                    If Left(lHeader, 1) = "G" OrElse Left(lHeader, 1) = "S" Then mSetChannel(lItem, lParam)
            End Select
        Catch ex As Exception
            ' Any exception, such as an index past an array's end, is only logged. Assignments
            ' made before it stay in place.
            Console.WriteLine("mCheckMessageSettings " & pMsg & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A list over channels (or boards): item lCh takes the values from lCh x lWidth on.
    ''' </summary>
    Private Sub mSetList(pItem As String, pCount As Integer, pParam() As Integer)
        ' With width w, channel lCh reads from index lCh × w. For GAG (w 2), channel 3 reads from
        ' 6 and 7.
        Dim lWidth As Integer = mItemWidth(pItem)
        ' The list needs at least pCount × width values; any values past that are ignored.
        If pParam.Length < pCount * lWidth Then Exit Sub
        For lCh As Integer = 0 To pCount - 1
            mSetItem(pItem, lCh, pParam, lCh * lWidth)
        Next
    End Sub

    ''' <summary>
    ''' "xx,ch,values" of one channel. Bitmap items also come for slots 1..4 at once
    ''' ("ch,v1..v4") or for one slot k ("ch,k,v").
    ''' </summary>
    Private Sub mSetChannel(pItem As String, pParam() As Integer)
        Dim lWidth As Integer = mItemWidth(pItem)
        Dim lCount As Integer = pParam.Length
        ' Needs at least the 1-based channel and one value; pParam(0) - 1 is the index used below.
        If lCount < 2 Then Exit Sub
        ' For input timing, a lone value of -3 marks that input as having no signal, e.g.
        ' "@GEF,2,-3" clears Signal on index 1.
        If pItem = "EF" AndAlso lCount = 2 AndAlso pParam(1) = -3 Then gInputTiming(pParam(0) - 1).Signal = False
        ' An exact length of one plus the width is a single-channel entry: "@GIC,2,r,g,b" gives 4
        ' values, and since the width is 3, the contrast of input index 1 is set.
        If lCount = 1 + lWidth Then mSetItem(pItem, pParam(0) - 1, pParam, 1)
        If pItem = "ZP" OrElse pItem = "BT" OrElse pItem = "BB" Then
            ' All four slots at once need 1 + 4 × width values. For BB (width 3) that is 13, and
            ' slot k reads from index 1 + 3k.
            If lCount = 1 + 4 * lWidth Then
                For lSlot As Integer = 0 To 3
                    mSetItem(pItem, pParam(0) - 1, pParam, 1 + lSlot * lWidth, lSlot)
                Next
            End If
            ' "ch,slot,values" with a 1-based slot. For each bitmap item these three lengths
            ' differ: ZP needs 2, 5 or 3 values, BB needs 4, 13 or 5. So at most one branch
            ' applies.
            If lCount = 2 + lWidth Then mSetItem(pItem, pParam(0) - 1, pParam, 2, pParam(1) - 1)
        End If
    End Sub

    ''' <summary>
    ''' The number of integers one channel's entry holds in a reply. Items not listed take one
    ''' value.
    ''' </summary>
    Private Function mItemWidth(pItem As String) As Integer
        Select Case pItem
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
    ''' Stores item pItem of channel pCh (0-based; a board index for IG/OG, an audio board parameter
    ''' 301.. for LO/AS) from pParam(pFirst) on.
    ''' </summary>
    Private Sub mSetItem(pItem As String, pCh As Integer, pParam() As Integer, pFirst As Integer, Optional pSlot As Integer = 0)
        ' lValue is the first value of the entry. Multi-value items read the next positions, so
        ' pParam must reach pFirst + width - 1.
        Dim lValue As Integer = pParam(pFirst)
        Select Case pItem
            Case "IQ" : gInput.InputPort(pCh).Equlaizer = lValue
            Case "DT" : gInput.InputPort(pCh).SignalCheck = lValue
            Case "HE" : gInput.InputPort(pCh).HDCP = lValue
            Case "AW" : gInput.InputPort(pCh).AudioStableWait = lValue
            Case "DU" : gInput.InputPort(pCh).SDIDualStreamSelect = lValue
            Case "IG" : gInput.InputPort(pCh).SDIInputGearBoxMode = lValue
            Case "AG" : gInput.InputPort(pCh).SDIInputAudioGroup = New SDIInputAudioGroup(lValue, pParam(pFirst + 1))
            Case "VF", "ED" : gEDID.EDIDPort(pCh).EdidData = lValue
            Case "EC" : gEDID.EDIDPort(pCh).External = lValue
            Case "DI" : gEDID.EDIDPort(pCh).DeepColor = lValue
            Case "HZ" : gEDID.EDIDPort(pCh).FrameRate = lValue
            Case "SP" : gEDID.EDIDPort(pCh).AudioChannel = lValue
            Case "AF"
                ' "0,pcm,1,ac3,...,6,truehd"
                If Enumerable.Range(0, 7).Any(Function(j) pParam(pFirst + 2 * j) <> j) Then Exit Sub
                ' With the seven indexes checked, the flag after each index is stored, at odd
                ' offsets 1 to 13.
                With gEDID.EDIDPort(pCh)
                    .LinearPCM = pParam(pFirst + 1) : .AC3 = pParam(pFirst + 3) : .AAC = pParam(pFirst + 5) : .Dolby = pParam(pFirst + 7)
                    .DTS = pParam(pFirst + 9) : .DTS_HD = pParam(pFirst + 11) : .DolbyTrueHD = pParam(pFirst + 13)
                End With
            Case "EF"
                With gInputTiming(pCh)
                    .H_POS = lValue : .H_SIZE = pParam(pFirst + 1) : .V_POS = pParam(pFirst + 2) : .V_SIZE = pParam(pFirst + 3) : .Aspect = pParam(pFirst + 4)
                    .ContrastR = pParam(pFirst + 5) : .ContrastG = pParam(pFirst + 6) : .ContrastB = pParam(pFirst + 7) : .Brightness = pParam(pFirst + 8)
                    .Gamma = pParam(pFirst + 9) : .Sharpness = pParam(pFirst + 10) : .Hue = pParam(pFirst + 11) : .Saturation = pParam(pFirst + 12)
                End With
            Case "PI" : gInputTiming(pCh).H_POS = lValue : gInputTiming(pCh).V_POS = pParam(pFirst + 1)
            Case "SI" : gInputTiming(pCh).H_SIZE = lValue : gInputTiming(pCh).V_SIZE = pParam(pFirst + 1)
            Case "AP" : gInputTiming(pCh).Aspect = lValue
            Case "IC" : gInputTiming(pCh).ContrastR = lValue : gInputTiming(pCh).ContrastG = pParam(pFirst + 1) : gInputTiming(pCh).ContrastB = pParam(pFirst + 2)
            Case "IB" : gInputTiming(pCh).Brightness = lValue
            Case "GM" : gInputTiming(pCh).Gamma = lValue
            Case "FL" : gInputTiming(pCh).Sharpness = lValue
            Case "HU" : gInputTiming(pCh).Hue = lValue
            Case "ST", "SR" : gInputTiming(pCh).Saturation = lValue
            Case "EQ" : gOutput.OutputPort(pCh).Equalizer = lValue
            Case "DM" : gOutput.OutputPort(pCh).OutputMode = lValue
            Case "HM" : gOutput.OutputPort(pCh).OutputHDMIMode = lValue
            Case "MK" : gOutput.OutputPort(pCh).OutputHotPulgMask = lValue
            Case "DO" : gOutput.OutputPort(pCh).AudioDigitalOutput = lValue
            Case "DC" : gOutput.OutputPort(pCh).DeepColor = lValue
            Case "AM" : gOutput.OutputPort(pCh).Mute = lValue
            Case "UY" : gOutput.OutputPort(pCh).SyncOutput = lValue
            Case "BO" : gOutput.OutputPort(pCh).VideoOutput = lValue
            Case "DF" : gOutput.OutputPort(pCh).SDIFormatConvert = lValue
            Case "OG" : gOutput.OutputPort(pCh).SDIOutputMode = lValue
            Case "GO" : gOutput.OutputPort(pCh).SDIAudioGroup = New SDIOutputAudioGroup(lValue, pParam(pFirst + 1))
            Case "LO"
                ' Below 300, pCh is an output port index. From 300 up, pCh + 1 gives back the
                ' parameter number (pCh 300 is 301). The converter for the board code in audio
                ' slot 0 then maps that number to an array index.
                If pCh < 300 Then
                    gOutput.OutputPort(pCh).LipSync = lValue
                Else
                    AudioSlotBoardStatus.UpdateLipSync(EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).ConvertOutputParameterToIndex(pCh + 1), lValue)
                End If
            Case "AS"
                If pCh < 300 Then
                    gOutput.OutputPort(pCh).EmbeddedAudio = lValue
                Else
                    AudioSlotBoardStatus.EmbeddedAudio(EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0)).ConvertOutputParameterToIndex(pCh + 1)) = lValue
                End If
            Case "FA" : gOutputTiming(pCh).FadeOutIn = lValue
            Case "EN" : gOutputTiming(pCh).HDCPmode = lValue
            Case "OB" : gOutputTiming(pCh).Brightness = lValue
            Case "OC" : gOutputTiming(pCh).ContrastR = lValue : gOutputTiming(pCh).ContrastG = pParam(pFirst + 1) : gOutputTiming(pCh).ContrastB = pParam(pFirst + 2)
            Case "OA", "OH"
                ' @GOA: resolution mode and code, aspect, test pattern, zoom H/V, position H/V, mask RGB,
                ' back RGB, contrast RGB, brightness, fade, HDCP; @GOH adds the video wall (4) and sync.
                With gOutputTiming(pCh)
                    ' Reads the 20 values laid out as described in the comment above, in that
                    ' order, starting at pFirst.
                    .ResolutionMode = lValue : .Resolution = pParam(pFirst + 1) : .Aspect = pParam(pFirst + 2) : .TestPattern = pParam(pFirst + 3)
                    .H_Zoom = pParam(pFirst + 4) : .V_Zoom = pParam(pFirst + 5) : .H_Pos = pParam(pFirst + 6) : .V_Pos = pParam(pFirst + 7)
                    .MaskColorR = pParam(pFirst + 8) : .MaskColorG = pParam(pFirst + 9) : .MaskColorB = pParam(pFirst + 10)
                    .BackColorR = pParam(pFirst + 11) : .BackColorG = pParam(pFirst + 12) : .BackColorB = pParam(pFirst + 13)
                    .ContrastR = pParam(pFirst + 14) : .ContrastG = pParam(pFirst + 15) : .ContrastB = pParam(pFirst + 16)
                    .Brightness = pParam(pFirst + 17) : .FadeOutIn = pParam(pFirst + 18) : .HDCPmode = pParam(pFirst + 19)
                    If pItem = "OH" Then
                        .VideoWallHType = pParam(pFirst + 20) : .VideoWallVType = pParam(pFirst + 21) : .VideoWallHPosition = pParam(pFirst + 22)
                        .VideoWallVPosition = pParam(pFirst + 23) : .VideoSyncProcessing = pParam(pFirst + 24)
                    End If
                End With
            ' Bitmap status and power-on bitmap are kept in slot 0 only.
            Case "BM" : gBitmapConfig(pCh, 0).Status = lValue
            Case "PB" : gBitmapConfig(pCh, 0).PowerOnBitmap = lValue
            ' pSlot is 0 when the call comes from mSetList, and the slot that mSetChannel chose
            ' otherwise.
            Case "ZP" : gBitmapConfig(pCh, pSlot).Position = lValue
            Case "BT" : gBitmapConfig(pCh, pSlot).Aspect = lValue
            Case "BB" : gBitmapConfig(pCh, pSlot).Red = lValue : gBitmapConfig(pCh, pSlot).Green = pParam(pFirst + 1) : gBitmapConfig(pCh, pSlot).Blue = pParam(pFirst + 2)
            ' pCh packs output and window together: pCh \ 4 is the multi-window output and pCh Mod
            ' 4 the window. For example, pCh 9 is output 2, window 1.
            Case "WP" : MultiWindows(pCh \ 4).Priorities(pCh Mod 4) = lValue
            Case "OP", "QP", "WA", "EB", "BD", "SE", "WV", "TO", "TS", "FW", "FC", "EW"
                ' Multi-window, per output: OP window and QP image "h,v,width,height", EB back and FC
                ' border colour "r,g,b", the others one value.
                With MultiWindows(pCh \ 4).Windows(pCh Mod 4)
                    Select Case pItem
                        Case "OP" : .Position = New BRIVIRIO.VideoPosition(lValue, pParam(pFirst + 1)) : .Size = New BRIVIRIO.VideoSize(pParam(pFirst + 2), pParam(pFirst + 3))
                        Case "QP" : .ImagePosition = New BRIVIRIO.VideoPosition(lValue, pParam(pFirst + 1)) : .ImageSize = New BRIVIRIO.VideoSize(pParam(pFirst + 2), pParam(pFirst + 3))
                        Case "EB" : .BackColor = New BRIVIRIO.RGBColor(lValue, pParam(pFirst + 1), pParam(pFirst + 2))
                        Case "FC" : .BorderColor = New BRIVIRIO.RGBColor(lValue, pParam(pFirst + 1), pParam(pFirst + 2))
                        Case "WA" : .Aspect = lValue
                        Case "BD" : .BackColorOff = lValue
                        Case "SE" : .VideoSwitchingEffect = lValue
                        Case "WV" : .Enabled = lValue
                        Case "TO" : .OverlayTextPosition = lValue
                        Case "TS" : .OverlayTextSize = lValue
                        Case "FW" : .BorderSize = lValue
                        Case "EW" : .VideoSync = lValue
                    End Select
                End With
        End Select
    End Sub

End Module

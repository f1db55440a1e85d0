' Builds a product model unit for the connected machine and loads it with the application's
' current settings, which it reads from shared globals such as gOutputTiming, gInput, gMemory,
' gStatus and gBitmapConfig. Create works out the model from the machine name and makes the unit
' under a fresh GUID. It then subscribes the unit to one Dispatcher and runs each Set method in a
' fixed order. Each Set method turns one settings area into Dispatch calls. Every call pairs a
' comma-separated key of product ID, section, item and 1-based channel number with a value or a
' value object built from the globals. The globals must therefore hold the current settings before
' Create is called.
Imports BRIVIRIO
Imports BRIVIRIO.ProductModelUnit
Imports BRIVIRIOFlux


''' <summary>
''' Holds only shared members and no fields, so each Create call builds a new unit and Dispatcher
''' from whatever the globals hold at that moment.
''' </summary>
Public Class ProductModelUnitFactoryWrapper

    Public Shared Function Create() As BRIVIRIO.ProductModelUnit
        ' A new GUID string serves as the unit's identifier, so each call to Create gets its own.
        Dim strUID As String = Guid.NewGuid.ToString
        Dim productModel = GetModel()
        ' The model comes from GetModel, which maps stGIVMachineName. The unit's ProductID becomes
        ' the first field of every dispatch key built below.
        Dim unit = BRIVIRIO.ProductModelUnitFactory.Create(strUID, productModel, stGIVMachineVersion)
        ' A single Dispatcher is shared by all the Set methods. Subscribing before the first Set
        ' call means every key below is dispatched after the unit is attached.
        Dim dispatcher As New Dispatcher
        unit.Subscribe(dispatcher)

        ' Keys are dispatched in this order. SetAudioBoard calls GetModel again and SetMultiWindow
        ' reads stGIVMachineName itself, so neither uses the productModel value resolved above.
        SetCrossPoint(unit, dispatcher)
        SetOutputTiming(unit, dispatcher)
        SetOutputSettings(unit, dispatcher)
        SetInputImage(unit, dispatcher)
        SetInputSettings(unit, dispatcher)
        SetInputTiming(unit, dispatcher)
        SetPictureAdjustment(unit, dispatcher)
        SetOutputAudio(unit, dispatcher)
        SetInputAudio(unit, dispatcher)
        SetAudioBoard(unit, dispatcher)
        SetEdid(unit, dispatcher)
        SetPresetMemory(unit, dispatcher)
        SetRS232C(unit, dispatcher)
        SetLAN(unit, dispatcher)
        SetBitmap(unit, dispatcher)
        SetMultiWindow(unit, dispatcher)
        SetOthers(unit, dispatcher) 'key lock
        SetBoard(unit, dispatcher)

        Return unit
    End Function

    ''' <summary>
    ''' Sends the live routing held in gMemory(0). Output channel i sends the video source of
    ''' gMemory(0).Output(i - 1) under "&lt;ProductID&gt;,CROSS_POINT,VIDEO,i". The loop walks
    ''' gOutputTiming only to count channels and stops once i exceeds gOutputChannelMax. With 8
    ''' outputs and a longer timing list, only channels 1 to 8 are sent; a shorter list sends fewer.
    ''' </summary>
    Private Shared Sub SetCrossPoint(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "CROSS_POINT"

        Dim i As Int32 = 1
        For Each timing In gOutputTiming
            If gOutputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO,{2}", unit.ProductID, prefix1, i), gMemory(0).Output(i - 1).Video)
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' For each output channel, sends the scaling, position, test pattern, background, video wall
    ''' and sync settings from the matching gOutputTiming entry. Paired fields are wrapped into
    ''' value objects (position, size, RGB color, wall type, wall position) so that each key carries
    ''' a single value.
    ''' </summary>
    Private Shared Sub SetOutputTiming(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "OUTPUT_IMAGE"

        Dim i As Int32 = 1
        For Each memory In gOutputTiming
            If gOutputChannelMax < i Then Exit For
            ' The stored resolution is cast to the ResolutionType enum and wrapped with the fixed
            ' arguments -1 and False.
            Dim resolutionValueObject = New DALSAVEL2Resolution(CType(memory.Resolution, ResolutionType), -1, False)
            dispatcher.Dispatch(String.Format("{0},{1},RESOLUTION,{2}", unit.ProductID, prefix1, i), resolutionValueObject)
            dispatcher.Dispatch(String.Format("{0},{1},ASPECT_RATIO,{2}", unit.ProductID, prefix1, i), memory.Aspect)
            Dim imagePositionValueObject = New VideoPosition(memory.H_Pos, memory.V_Pos)
            dispatcher.Dispatch(String.Format("{0},{1},IMAGE_POSITION,{2}", unit.ProductID, prefix1, i), imagePositionValueObject)
            Dim imageSizeValueObject = New VideoSize(memory.H_Zoom, memory.V_Zoom)
            dispatcher.Dispatch(String.Format("{0},{1},IMAGE_SIZE,{2}", unit.ProductID, prefix1, i), imageSizeValueObject)
            dispatcher.Dispatch(String.Format("{0},{1},TEST_PATTERN,{2}", unit.ProductID, prefix1, i), memory.TestPattern)
            Dim color As New RGBColor(memory.BackColorR, memory.BackColorG, memory.BackColorB)
            dispatcher.Dispatch(String.Format("{0},{1},BACKGROUND_COLOR,{2}", unit.ProductID, prefix1, i), color)
            Dim vwType As New VideoWallType(memory.VideoWallHType, memory.VideoWallVType)
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_WALL_TYPE,{2}", unit.ProductID, prefix1, i), vwType)
            Dim vwPosition As New VideoWallPosition(memory.VideoWallHPosition, memory.VideoWallVPosition)
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_WALL_POSITION,{2}", unit.ProductID, prefix1, i), vwPosition)
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_SYNC_PROCESSING,{2}", unit.ProductID, prefix1, i), memory.VideoSyncProcessing)
            ' VideoSyncMode is held once per group of four outputs. Fix((i - 1) / 4) maps channels
            ' 1 to 4 to index 0 and channel 5 to index 1, so all four outputs in a group send the
            ' same mode.
            Dim j = gStatus.VideoSyncMode(Fix((i - 1) / 4))
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_SYNC_MODE,{2}", unit.ProductID, prefix1, i), j)
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Sends per-port output signal settings from gOutput.OutputPort, then runs a second pass over
    ''' gOutputTiming for the switching effect, taken from FadeOutIn. Both loops are capped at
    ''' gOutputChannelMax and start i at 1, so channel numbers line up between the port list and the
    ''' timing list by position.
    ''' </summary>
    Private Shared Sub SetOutputSettings(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "OUTPUT_SETTINGS"

        Dim i As Int32 = 1
        For Each port In gOutput.OutputPort
            If gOutputChannelMax < i Then Exit For
            Dim resolutionValueObject = New DALSAVEL2Resolution(CType(port.SyncOutput, ResolutionType), -1, False)
            dispatcher.Dispatch(String.Format("{0},{1},SYNC_SIGNAL_OUTPUT,{2}", unit.ProductID, prefix1, i), port.SyncOutput)
            dispatcher.Dispatch(String.Format("{0},{1},NO_SIGNAL_IMAGE,{2}", unit.ProductID, prefix1, i), port.VideoOutput)
            dispatcher.Dispatch(String.Format("{0},{1},HDCP_OUTPUT_MODE,{2}", unit.ProductID, prefix1, i), port.OutputHDMIMode)
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_EQUALIZER,{2}", unit.ProductID, prefix1, i), port.Equalizer)
            dispatcher.Dispatch(String.Format("{0},{1},SIGNAL_FORMAT,{2}", unit.ProductID, prefix1, i), port.OutputMode)
            dispatcher.Dispatch(String.Format("{0},{1},DEEP_COLOR,{2}", unit.ProductID, prefix1, i), port.DeepColor)
            dispatcher.Dispatch(String.Format("{0},{1},EDID_ERR_OUTPUT_MODE,{2}", unit.ProductID, prefix1, i), port.OutputHDMIMode)
            dispatcher.Dispatch(String.Format("{0},{1},HOTPLUG_MASK,{2}", unit.ProductID, prefix1, i), port.OutputHotPulgMask)
            ' The dots inside item names such as SDI_COLOR_SPACE_CONV. are part of the key text,
            ' so editing them changes the key that is sent.
            dispatcher.Dispatch(String.Format("{0},{1},SDI_COLOR_SPACE_CONV.,{2}", unit.ProductID, prefix1, i), port.SDIFormatConvert)
            dispatcher.Dispatch(String.Format("{0},{1},SDI_OUTPUT_MODE,{2}", unit.ProductID, prefix1, i), port.SDIOutputMode)
            i = i + 1
        Next

        i = 1
        For Each timing In gOutputTiming
            If gOutputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_SWITCHING_EFFECT,{2}", unit.ProductID, prefix1, i), timing.FadeOutIn)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Sends signal check, HDCP mode and SDI dual-stream selection for each input port up to
    ''' gInputChannelMax. It then sends the SDI gearbox mode for each channel in a separate counted
    ''' pass.
    ''' </summary>
    Private Shared Sub SetInputSettings(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "INPUT_SETTINGS"

        Dim i As Int32 = 1
        For Each port In gInput.InputPort
            If gInputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},NO_INPUT_MONITORING,{2}", unit.ProductID, prefix1, i), port.SignalCheck)
            dispatcher.Dispatch(String.Format("{0},{1},HDCP_INPUT_MODE,{2}", unit.ProductID, prefix1, i), port.HDCP)
            dispatcher.Dispatch(String.Format("{0},{1},_3G-SDI_DUAL_STREAM,{2}", unit.ProductID, prefix1, i), port.SDIDualStreamSelect)
            i = i + 1
        Next

        ' This pass runs by channel count, not by list. Channel i + 1 reads gInput.InputPort(Fix(i
        ' / 4)), so channels 1 to 4 take port 0's mode and channel 5 takes port 1's. With 16
        ' inputs, ports 0 to 3 are read.
        For i = 0 To gInputChannelMax - 1
            dispatcher.Dispatch(String.Format("{0},{1},SDI_INPUT_MODE,{2}", unit.ProductID, prefix1, i + 1), gInput.InputPort(Fix(i / 4)).SDIInputGearBoxMode)
        Next
    End Sub

    ''' <summary>
    ''' For each input channel, packs H_POS/V_POS into a start position and H_SIZE/V_SIZE into an
    ''' active-area size, then sends each as one value object.
    ''' </summary>
    Private Shared Sub SetInputTiming(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "INPUT_TIMING"

        Dim i As Int32 = 1
        For Each timing In gInputTiming
            If gInputChannelMax < i Then Exit For
            Dim startPositionValueObject As New VideoPosition(timing.H_POS, timing.V_POS)
            dispatcher.Dispatch(String.Format("{0},{1},START_POSITION,{2}", unit.ProductID, prefix1, i), startPositionValueObject)
            Dim activeValueObject As New VideoSize(timing.H_SIZE, timing.V_SIZE)
            dispatcher.Dispatch(String.Format("{0},{1},ACTIVE,{2}", unit.ProductID, prefix1, i), activeValueObject)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Sends only the input aspect for each input channel, capped at gInputChannelMax like the
    ''' other input loops.
    ''' </summary>
    Private Shared Sub SetInputImage(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "INPUT_IMAGE"
        Dim i As Int32 = 1
        For Each timing In gInputTiming
            If gInputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_ASPECT,{2}", unit.ProductID, prefix1, i), timing.Aspect)
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Runs in three passes. The first sends input sharpness, brightness, contrast, hue and
    ''' saturation per input channel from gInputTiming. The second sends output brightness and
    ''' contrast per output channel from gOutputTiming. The third sends OUTPUT_GAMMA per channel,
    ''' taken from gInputTiming and capped at gInputChannelMax. Contrast is sent as a three-part
    ''' RGBColor in both passes.
    ''' </summary>
    Private Shared Sub SetPictureAdjustment(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "PICTURE_ADJUSTMENT"

        Dim i As Int32 = 1
        For Each timing In gInputTiming
            If gInputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_SHARPNESS,{2}", unit.ProductID, prefix1, i), timing.Sharpness)
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_BRIGHTNESS,{2}", unit.ProductID, prefix1, i), timing.Brightness)
            Dim color As New RGBColor(timing.ContrastR, timing.ContrastG, timing.ContrastB)
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_CONTRAST,{2}", unit.ProductID, prefix1, i), color)
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_HUE,{2}", unit.ProductID, prefix1, i), timing.Hue)
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_SATURATION,{2}", unit.ProductID, prefix1, i), timing.Saturation)
            i = i + 1
        Next

        ' Restarts numbering so that output channels are keyed from 1, independent of how many
        ' input channels the first pass sent.
        i = 1
        For Each timing In gOutputTiming
            If gOutputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_BRIGHTNESS,{2}", unit.ProductID, prefix1, i), timing.Brightness)
            Dim color As New RGBColor(timing.ContrastR, timing.ContrastG, timing.ContrastB)
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_CONTRAST,{2}", unit.ProductID, prefix1, i), color)
            i = i + 1
        Next

        i = 1
        For Each timing In gInputTiming
            If gInputChannelMax < i Then Exit For
            ' Gamma is converted to Integer before dispatch, so the receiver always gets a whole
            ' number.
            Dim gammaTrueValue As Integer = CType((timing.Gamma), Integer)
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_GAMMA,{2}", unit.ProductID, prefix1, i), gammaTrueValue)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' For each output port up to gOutputChannelMax, sends mute, lip sync and embedded audio, plus
    ''' the SDI primary and secondary audio selection packed into one value object.
    ''' </summary>
    Private Shared Sub SetOutputAudio(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "OUTPUT_AUDIO_SETTINGS"

        Dim i As Int32 = 1
        For Each port In gOutput.OutputPort
            If gOutputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_MUTE,{2}", unit.ProductID, prefix1, i), port.Mute)
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_LIP_SYNC,{2}", unit.ProductID, prefix1, i), port.LipSync)
            dispatcher.Dispatch(String.Format("{0},{1},EMBEDDED_AUDIO,{2}", unit.ProductID, prefix1, i), port.EmbeddedAudio)
            ' Builds a new SDIAudioGroup from the port's two selections instead of dispatching
            ' port.SDIAudioGroup itself.
            Dim audioGroupValueObject As New SDIAudioGroup(port.SDIAudioGroup.PrimaryAudio, port.SDIAudioGroup.SecoundaryAudio)
            dispatcher.Dispatch(String.Format("{0},{1},SDI_AUDIO_GROUP,{2}", unit.ProductID, prefix1, i), audioGroupValueObject)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Sends the audio stable-wait setting for each input port, capped at gInputChannelMax.
    ''' </summary>
    Private Shared Sub SetInputAudio(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "INPUT_AUDIO_SETTINGS"

        Dim i As Int32 = 1
        For Each port In gInput.InputPort
            If gInputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},AUDIO_STABLE_WAIT,{2}", unit.ProductID, prefix1, i), port.AudioStableWait)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Sends one EDID entry per input channel from gEDID.EDIDPort, capped at gInputChannelMax.
    ''' Resolution data, external-mode channel, frame rate, deep color, audio formats and speaker
    ''' channels are each sent under their own key.
    ''' </summary>
    Private Shared Sub SetEdid(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "EDID"

        Dim i As Int32 = 1
        For Each port In gEDID.EDIDPort
            If gInputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},RESOLUTION,{2}", unit.ProductID, prefix1, i), port.EdidData)
            dispatcher.Dispatch(String.Format("{0},{1},CH._FOR_EXTERNAL_MODE,{2}", unit.ProductID, prefix1, i), port.External)
            dispatcher.Dispatch(String.Format("{0},{1},FRAME_RATE,{2}", unit.ProductID, prefix1, i), port.FrameRate)
            dispatcher.Dispatch(String.Format("{0},{1},DEEP_COLOR,{2}", unit.ProductID, prefix1, i), port.DeepColor)
            ' The seven format flags are passed in a fixed order (LinearPCM, Dolby, AAC, AC3, DTS,
            ' DTS_HD, DolbyTrueHD), and this order has to match AudioFormat's constructor.
            Dim audioFormatValueObject As New AudioFormat(port.LinearPCM, port.Dolby, port.AAC, port.AC3, port.DTS, port.DTS_HD, port.DolbyTrueHD)
            dispatcher.Dispatch(String.Format("{0},{1},AUDIO_FORMAT,{2}", unit.ProductID, prefix1, i), audioFormatValueObject)
            dispatcher.Dispatch(String.Format("{0},{1},SPEAKER,{2}", unit.ProductID, prefix1, i), port.AudioChannel)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Preset routings are read from gMemory(1) through gMemory(gCrossPointMemoryMax), while index
    ''' 0 is the live routing that SetCrossPoint sends. i rises in step with memoryNo, so the preset
    ''' number in each EDIT_CROSS_POINT key equals memoryNo.
    ''' </summary>
    Private Shared Sub SetPresetMemory(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "PRESET_MEMORY"

        Dim i As Int32 = 1
        For memoryNo = 1 To gCrossPointMemoryMax
            If gCrossPointMemoryMax < i Then Exit For
            Dim crossPointList As New List(Of Integer)
            ' Collects every output of the preset in order, so the list length follows that
            ' memory's Output count, not gOutputChannelMax.
            For Each port In gMemory(memoryNo).Output
                crossPointList.Add(port.Video)
            Next
            Dim crossPointMemoryValueObject As New CrossPointMemory(crossPointList, "")
            dispatcher.Dispatch(String.Format("{0},{1},EDIT_CROSS_POINT,{2}", unit.ProductID, prefix1, i), crossPointMemoryValueObject)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' The COM port has a single instance, so its channel field is fixed at 1. Baud rate, data
    ''' bits, parity and stop bits travel together in one RS232CParameter.
    ''' </summary>
    Private Shared Sub SetRS232C(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "COM_PORT"
        Dim rs232cParameterValueObject As New RS232CParameter(gPort.ComPort.Bps, gPort.ComPort.DataBit, gPort.ComPort.ParityBit, gPort.ComPort.StopBit)
        dispatcher.Dispatch(String.Format("{0},{1},PARAMETERS,1", unit.ProductID, prefix1), rs232cParameterValueObject)
    End Sub

    Private Shared Sub SetLAN(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "LAN"
        ' The stored address parts are joined with dots, so four parts a, b, c and d become
        ' "a.b.c.d". The subnet mask is built the same way.
        Dim iPAddressValueObject As New IPAddressValueObject(String.Join(".", gPort.LanPort.IPAddress))
        dispatcher.Dispatch(String.Format("{0},{1},IP_ADDRESS,1", unit.ProductID, prefix1), iPAddressValueObject)
        Dim subnetMaskValueObject As New SubnetMaskValueObject(String.Join(".", gPort.LanPort.SubNetMask))
        dispatcher.Dispatch(String.Format("{0},{1},SUBNET_MASK,1", unit.ProductID, prefix1), subnetMaskValueObject)
        ' The TCP port number is paired with the Boolean mode <> 0, so any non-zero mode sends
        ' True.
        Dim controlPort As New ControlPort(gPort.LanPort.TCPPortNo, gPort.LanPort.mode <> 0)
        dispatcher.Dispatch(String.Format("{0},{1},PORT_NUMBER,1", unit.ProductID, prefix1), controlPort)
    End Sub

    ''' <summary>
    ''' Goes through output channels by a zero-based memoryNo and keys each one as channel memoryNo
    ''' + 1. Each channel has four bitmap slots, gBitmapConfig(memoryNo, 0 to 3). Status and
    ''' PowerOnBitmap come from slot 0 only. Background colors, aspects and positions are gathered
    ''' from all four slots, in slot order, into list value objects.
    ''' </summary>
    Private Shared Sub SetBitmap(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "BITMAP"

        Dim i As Int32 = 1
        For memoryNo = 0 To gOutputChannelMax - 1
            If gOutputChannelMax < i Then Exit For
            dispatcher.Dispatch(String.Format("{0},{1},BITMAP_OUTPUT,{2}", unit.ProductID, prefix1, i), gBitmapConfig(memoryNo, 0).Status)
            ' Enumerable.Range(0, 4) yields slots 0, 1, 2 and 3, each turned into an RGBColor, so
            ' the list always has four entries.
            Dim backgroundColor As New BRIVIRIO.BitmapBackgroundColor((Enumerable.Range(0, 4).Select(Function(s) New RGBColor(gBitmapConfig(memoryNo, s).Red, gBitmapConfig(memoryNo, s).Green, gBitmapConfig(memoryNo, s).Blue))).ToList)
            dispatcher.Dispatch(String.Format("{0},{1},BACKGROUND_COLOR,{2}", unit.ProductID, prefix1, i), backgroundColor)
            Dim aspect As New BRIVIRIO.BitmapAspect((Enumerable.Range(0, 4).Select(Function(s) gBitmapConfig(memoryNo, s).Aspect)).ToList)
            dispatcher.Dispatch(String.Format("{0},{1},ASPECT,{2}", unit.ProductID, prefix1, i), aspect)
            Dim positions As New List(Of Integer)
            For s = 0 To 3
                positions.Add(gBitmapConfig(memoryNo, s).Position)
            Next
            dispatcher.Dispatch(String.Format("{0},{1},POSITION,{2}", unit.ProductID, prefix1, i), New BRIVIRIO.BitmapPosition(positions))
            dispatcher.Dispatch(String.Format("{0},{1},POWER_ON_BITMAP,{2}", unit.ProductID, prefix1, i), gBitmapConfig(memoryNo, 0).PowerOnBitmap)

            i = i + 1
        Next

    End Sub

    Private Shared Sub SetMultiWindow(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        ' Exits before any MULTI_WINDOW key for the two S64 machine names. This check compares the
        ' raw machine name rather than using GetModel.
        If stGIVMachineName = "DALSAVEL-S64" Or stGIVMachineName = "DALSAVEL-S64U" Then Exit Sub

        Dim prefix1 As String = "MULTI_WINDOW"

        ' The loop bound includes gOutputChannelMax, but the Exit For stops once j + 1 exceeds it,
        ' so j covers 0 to gOutputChannelMax - 1 and keys run from 1 to gOutputChannelMax.
        For j = 0 To gOutputChannelMax
            If gOutputChannelMax < j + 1 Then Exit For
            ' Windows are grouped by four. For example, j = 6 gives group i = 1 and window m = 2,
            ' which is sent as channel 7.
            Dim i As Integer = Fix(j / 4)
            Dim m As Integer = j Mod 4
            dispatcher.Dispatch(String.Format("{0},{1},WINDOW_POSITION,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).Position)
            dispatcher.Dispatch(String.Format("{0},{1},WINDOW_SIZE,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).Size)
            dispatcher.Dispatch(String.Format("{0},{1},IMAGE_POSITION,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).ImagePosition)
            dispatcher.Dispatch(String.Format("{0},{1},IMAGE_SIZE,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).ImageSize)
            dispatcher.Dispatch(String.Format("{0},{1},BACKGROUND_COLOR,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).BackColor)
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_SWITCHING_EFFECT,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).VideoSwitchingEffect)
            dispatcher.Dispatch(String.Format("{0},{1},OVERLAY_TEXT_POSITION,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).OverlayTextPosition)
            dispatcher.Dispatch(String.Format("{0},{1},OVERLAY_TEXT_SIZE,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).OverlayTextSize)
            dispatcher.Dispatch(String.Format("{0},{1},BORDER_SIZE,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).BorderSize)
            dispatcher.Dispatch(String.Format("{0},{1},BORDER_COLOR,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).BorderColor)
            dispatcher.Dispatch(String.Format("{0},{1},WINDOW_ENABLE,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).Enabled)
            dispatcher.Dispatch(String.Format("{0},{1},VIDEO_SYNC_PROCESSING,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).VideoSync)
            dispatcher.Dispatch(String.Format("{0},{1},ASPECT_RATIO,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).Aspect)
            ' Sends a Boolean that is True when BackColorOff is zero and False otherwise.
            dispatcher.Dispatch(String.Format("{0},{1},BACKGROUND_COLOR_OFF,{2}", unit.ProductID, prefix1, j + 1), MultiWindows(i).Windows(m).BackColorOff = 0)
            ' Priorities are sent once per group, on the group's first window, so they go out
            ' under channels 1, 5, 9 and so on. Each priority value fills both WindowPriority
            ' arguments.
            If m = 0 Then
                dispatcher.Dispatch(String.Format("{0},{1},WINDOW_PRIORITY,{2}", unit.ProductID, prefix1, j + 1), New WindowPriorityGroup((From priority In MultiWindows(i).Priorities Select New WindowPriority(priority, priority))))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sends the key lock state and the list of lock targets under SYSTEM_SETTINGS channel 1.
    ''' KeyLock is copied into a list for OperationLockTarget.
    ''' </summary>
    Private Shared Sub SetOthers(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "SYSTEM_SETTINGS"
        dispatcher.Dispatch(String.Format("{0},{1},BUTTON_LOCK,1", unit.ProductID, prefix1), gOthers.KeyLockState)
        Dim buttonLockTarget As New OperationLockTarget(gOthers.KeyLock.ToList)
        dispatcher.Dispatch(String.Format("{0},{1},BUTTON_LOCK_TARGET,1", unit.ProductID, prefix1), buttonLockTarget)
    End Sub

    ''' <summary>
    ''' Reports board presence from gStatus: one input board per four input channels, one output
    ''' board per four output channels, and gAudioBoardMax audio boards. Each board i reads its
    ''' status array at i - 1. With 16 inputs and 8 outputs, INPUT_BOARD 1 to 4 and OUTPUT_BOARD 1
    ''' to 2 are sent.
    ''' </summary>
    Private Shared Sub SetBoard(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "BOARD"

        For i = 1 To gInputChannelMax / 4
            dispatcher.Dispatch(String.Format("{0},{1},INPUT_BOARD,{2}", unit.ProductID, prefix1, i), gStatus.InWearing(i - 1))
        Next

        For i = 1 To gOutputChannelMax / 4
            dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_BOARD,{2}", unit.ProductID, prefix1, i), gStatus.OutWearing(i - 1))
        Next

        For i = 1 To gAudioBoardMax
            dispatcher.Dispatch(String.Format("{0},{1},AUDIO_BOARD,{2}", unit.ProductID, prefix1, i), gStatus.AudioWearing(i - 1))
        Next

    End Sub

    ''' <summary>
    ''' Sends audio slot status from AudioSlotBoardStatus, indexing each array at j - 1 for slot j.
    ''' </summary>
    Private Shared Sub SetAudioBoard(ByRef unit As BRIVIRIO.ProductModelUnit, dispatcher As Dispatcher)
        Dim prefix1 As String = "AUDIO_BOARD"
        ' The slot count is 64 when GetModel returns DALSAVEL_S64 or DALSAVEL_S64U and 32 for any
        ' other model, including the default value GetModel returns for an unknown name.
        Dim count = IIf(GetModel = BRIVIRIO.ProductModel.DALSAVEL_S64 Or GetModel = BRIVIRIO.ProductModel.DALSAVEL_S64U, 64, 32)
        Dim max = 12
        For j = 1 To count
            ' Lip sync is sent only while j <= 12, so only slots 1 to 12 get OUTPUT_LIP_SYNC.
            ' De-embedded audio is sent for every slot up to count.
            If j <= max Then
                dispatcher.Dispatch(String.Format("{0},{1},OUTPUT_LIP_SYNC,{2}", unit.ProductID, prefix1, j), AudioSlotBoardStatus.OutputLipSync(j - 1))
            End If

            dispatcher.Dispatch(String.Format("{0},{1},AUDIO_DE-EMBEDDED,{2}", unit.ProductID, prefix1, j), AudioSlotBoardStatus.EmbeddedAudio(j - 1))
        Next
    End Sub

    ''' <summary>
    ''' Maps stGIVMachineName to the ProductModel enum with one case per supported name. A name that
    ''' matches no case leaves the function without a Return, so it yields the enum's default value
    ''' of zero. Create and SetAudioBoard both rely on this result.
    ''' </summary>
    Private Shared Function GetModel() As BRIVIRIO.ProductModel
        Select Case stGIVMachineName
            Case "DALSAVEL-S08"
                Return BRIVIRIO.ProductModel.DALSAVEL_S08
            Case "DALSAVEL-S08U"
                Return BRIVIRIO.ProductModel.DALSAVEL_S08U
            Case "DALSAVEL-S16"
                Return BRIVIRIO.ProductModel.DALSAVEL_S16
            Case "DALSAVEL-S16U"
                Return BRIVIRIO.ProductModel.DALSAVEL_S16U
            Case "DALSAVEL-S32"
                Return BRIVIRIO.ProductModel.DALSAVEL_S32
            Case "DALSAVEL-S32U"
                Return BRIVIRIO.ProductModel.DALSAVEL_S32U
            Case "DALSAVEL-S64"
                Return BRIVIRIO.ProductModel.DALSAVEL_S64
            Case "DALSAVEL-S64U"
                Return BRIVIRIO.ProductModel.DALSAVEL_S64U
        End Select
    End Function

End Class

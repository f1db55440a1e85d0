' Helpers and setting records for a device that is driven through shared module state (gStatus,
' gOutputTiming, stGIVMachineVersion, stGIVMachineName, stName). These globals are declared
' outside these lines. A key handler fills demo board and scaler values. Two byte and string
' helpers remove null characters, one of them only for replies that contain "@GIV" from a
' "DALSAVEL-S" model. A version parser turns the machine version string into a Double, and that
' Double gates IsEnableLANTransmissionMode. The per-channel record types each pair Clear
' (defaults) with Copy, which moves fields selectively: negative sentinel values set by New, or
' the machine name, can stop a field from being copied.
Imports System.ComponentModel.DataAnnotations
Imports System.Globalization
Imports System.Threading
Imports BRIVIRIO.IdeaLinkSeries.Driver
Imports System.Text
Imports System.Collections.Concurrent
Imports BRIVIRIO.IdeaLinkSeries.Components
Imports BRIVIRIOAsideApplicationFramework
Partial Module Module1


    '******Part Start******
    Public Sub SetDemoOutputBoard(e As KeyEventArgs)
        ' Keys D1 to D3 write the wearing code 1, 2 or 3 into the first gOutputChannelMax / 4
        ' OutWearing entries. With gOutputChannelMax = 64 that is entries 0 to 15, the whole
        ' OutWearing(15) array. Any key other than D1 to D4 changes nothing.
        If e.KeyData = Keys.D1 Then
            For lCh = 1 To gOutputChannelMax / 4
                gStatus.OutWearing(lCh - 1) = 1
            Next
        ElseIf e.KeyData = Keys.D2 Then
            For lCh = 1 To gOutputChannelMax / 4
                gStatus.OutWearing(lCh - 1) = 2
            Next
        ElseIf e.KeyData = Keys.D3 Then
            For lCh = 1 To gOutputChannelMax / 4
                gStatus.OutWearing(lCh - 1) = 3
            Next
        ElseIf e.KeyData = Keys.D4 Then
            ' D4 writes code 4 and also raises SetScalerFlag. The second loop then raises it on
            ' every output channel, not only the first quarter.
            For lCh = 1 To gOutputChannelMax / 4
                gStatus.OutWearing(lCh - 1) = 4
                gOutputTiming(lCh - 1).SetScalerFlag = True
            Next

            For lCh = 1 To gOutputChannelMax
                gOutputTiming(lCh - 1).SetScalerFlag = True
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns a copy of text with every vbNullChar removed and other characters kept in order, so
    ''' "AB" followed by two null characters gives "AB". Passing Nothing makes the LINQ Where call
    ''' throw.
    ''' </summary>
    Public Function ToDeletedNullCharString(ByVal text As String) As String

        Dim result As String = String.Empty
        For Each item As Char In text.Where(Function(s) s <> vbNullChar)
            result &= item
        Next

        Return result

    End Function

    '032221
    Public Function IfNeedDeletedNullCharStringInIsDALSAVEL2GIVCommand(ByVal baseBytes As Byte(), ByRef result As Boolean) As Byte()

        ' Declared with upper bound 1024, so 1025 slots are available for mGetParamString to fill.
        Dim lParamString(1024) As String
        Dim lModelName As String
        result = False

        ' Every zero byte is removed before decoding with Encoding.Default, so embedded or padding
        ' nulls do not split the "@GIV" search.
        Dim convertedBytes As Byte() = baseBytes.Where(Function(s) s <> 0).ToArray
        Dim str As String = System.Text.Encoding.Default.GetString(convertedBytes)
        ' InStr returns 0 when "@GIV" is absent; the untouched input array is then returned and
        ' result stays False.
        If InStr(str, "@GIV") = 0 Then
            Return baseBytes
        Else
            ' Only a result of exactly 4 from mGetParamString continues; the first parsed
            ' parameter is then taken as the model name.
            If mGetParamString(str, lParamString) <> 4 Then
                Return baseBytes
            Else
                lModelName = lParamString(0)
                If InStr(lModelName, "DALSAVEL-S") <> 0 Then
                    ' This is the only path that sets result to True, and the only one that hands
                    ' back the zero-stripped bytes; every other path returns the same baseBytes
                    ' array it received.
                    result = True
                    Return convertedBytes
                Else
                    Return baseBytes
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Builds a number from stGIVMachineVersion. It keeps digits, turns "x" into "3", keeps only
    ''' the first dot, and drops zeros that come before any kept character. For example, "1.07.01"
    ''' gives "1.0701", which is 1.0701. Any other character is ignored. If nothing is kept, Double.Parse of
    ''' the empty string throws.
    ''' </summary>
    Public Function GetVersionValue()

        Dim lstmpVer As String = ""
        ' lstNo has Length + 1 slots because the loop runs to Length inclusive. At that last index
        ' Mid returns an empty string, which matches no Case.
        Dim lstNo(stGIVMachineVersion.Length) As String
        Dim lPointNo As Integer = 0

        For lCh = 0 To stGIVMachineVersion.Length
            lstNo(lCh) = Mid(stGIVMachineVersion, lCh + 1, 1)
            Select Case lstNo(lCh)
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    lstmpVer = lstmpVer & lstNo(lCh)
                ' Only the first dot is appended; later dots are dropped, so in "1.07.01" the
                ' second dot disappears and the digits join the fraction.
                Case "."
                    If lPointNo < 1 Then
                        lstmpVer = lstmpVer & lstNo(lCh)
                        lPointNo = lPointNo + 1
                        If lPointNo < 2 Then
                            Continue For
                        End If
                    End If
                Case "x"
                    lstmpVer = lstmpVer & "3"
                ' A zero is skipped only while nothing has been kept yet. For example, "01.5"
                ' gives "1.5", and "0.5" gives ".5", which Double.Parse reads as 0.5.
                Case "0"
                    If String.IsNullOrEmpty(lstmpVer) Then
                        Continue For
                    End If
                    lstmpVer = lstmpVer & lstNo(lCh)
            End Select
        Next

        ' The invariant culture makes "." the decimal separator on any system locale. With no As
        ' clause the function returns Object holding the Double.
        Return Double.Parse(lstmpVer, CultureInfo.InvariantCulture)

    End Function

    ''' <summary>
    ''' AndAlso skips GetVersionValue when IsDALSAVEL2Series is False, so a version string that
    ''' leaves nothing to parse only throws on that series.
    ''' </summary>
    Public ReadOnly Property IsEnableLANTransmissionMode()
        Get
            ' The check is strictly greater, so version 1.0701 itself returns False.
            Return IsDALSAVEL2Series() AndAlso 1.0701 < GetVersionValue()
        End Get
    End Property

    ''' <summary>
    ''' Per-input picture adjustments. Clear sets contrast, brightness and saturation to 100, Gamma
    ''' to 10, and the rest to 0.
    ''' </summary>
    Public Structure tagInputTiming

        Public H_POS As Integer
        Public H_SIZE As Integer
        Public V_POS As Integer
        Public V_SIZE As Integer
        Public Aspect As Integer
        Public ContrastR As Integer
        Public ContrastG As Integer
        Public ContrastB As Integer
        Public Brightness As Integer
        Public Gamma As Single
        Public Sharpness As Integer
        Public Hue As Integer
        Public Saturation As Integer
        Public Signal As Boolean

        ''' <summary>
        ''' Signal is not reset by Clear and is not transferred by Copy.
        ''' </summary>
        Public Sub Clear()
            H_POS = 0
            H_SIZE = 0
            V_POS = 0
            V_SIZE = 0
            Aspect = 0
            ContrastR = 100
            ContrastG = 100
            ContrastB = 100
            Brightness = 100
            Gamma = 10
            Sharpness = 0
            Hue = 0
            Saturation = 100
        End Sub

        ''' <summary>
        ''' Copy ignores the instance it is called on and writes into pDes. ByRef is required
        ''' because the structure is a value type: without it only a local copy would change.
        ''' </summary>
        Public Sub Copy(ByVal pSrc As tagInputTiming, ByRef pDes As tagInputTiming)
            pDes.H_POS = pSrc.H_POS
            pDes.H_SIZE = pSrc.H_SIZE
            pDes.V_POS = pSrc.V_POS
            pDes.V_SIZE = pSrc.V_SIZE
            pDes.Aspect = pSrc.Aspect
            pDes.ContrastR = pSrc.ContrastR
            pDes.ContrastG = pSrc.ContrastG
            pDes.ContrastB = pSrc.ContrastB
            pDes.Brightness = pSrc.Brightness
            pDes.Gamma = pSrc.Gamma
            pDes.Sharpness = pSrc.Sharpness
            pDes.Hue = pSrc.Hue
            pDes.Saturation = pSrc.Saturation
        End Sub

    End Structure

    ''' <summary>
    ''' Per-output scaler and picture settings, one entry per channel in gOutputTiming.
    ''' </summary>
    Public Structure tagOutputTiming
        Public ResolutionMode As Integer

        Public Resolution As Integer
        Public Aspect As Integer
        Public TestPattern As Integer
        Public H_Zoom As Integer
        Public V_Zoom As Integer
        Public H_Pos As Integer
        Public V_Pos As Integer
        Public MaskColorR As Integer
        Public MaskColorG As Integer
        Public MaskColorB As Integer
        Public BackColorR As Integer
        Public BackColorG As Integer
        Public BackColorB As Integer
        Public Contrast As Integer
        Public ContrastG As Integer
        Public ContrastB As Integer
        Public ContrastR As Integer
        Public Brightness As Integer
        Public FadeOutIn As Integer
        Public HDCPmode As Integer
        Public VideoWallHType As Integer
        Public VideoWallVType As Integer
        Public VideoWallHPosition As Integer
        Public VideoWallVPosition As Integer
        Public VideoSyncProcessing As Integer

        Public Horizonal As Integer
        Public Vartical As Integer

        ''' <summary>
        ''' Raised for each output by the D4 branch of SetDemoOutputBoard.
        ''' </summary>
        Public SetScalerFlag As Boolean

        ''' <summary>
        ''' FadeOutIn and HDCPmode are reset only off the DALSAVEL2 series. The video wall fields,
        ''' Horizonal, Vartical and SetScalerFlag are not touched here or by Copy.
        ''' </summary>
        Public Sub Clear()

            ResolutionMode = 1      '--Light
            Resolution = 25
            Aspect = 0
            TestPattern = 0
            H_Zoom = 1000
            V_Zoom = 1000
            H_Pos = 0
            V_Pos = 0
            MaskColorR = 0
            MaskColorG = 0
            MaskColorB = 0
            BackColorR = 0
            BackColorG = 0
            BackColorB = 0
            Contrast = 100
            Brightness = 100
            If IsDALSAVEL2Series() = False Then
                FadeOutIn = 1
                HDCPmode = 0
            End If
            ContrastG = 100
            ContrastB = 100
            ContrastR = 100

        End Sub

        ''' <summary>
        ''' Unlike Clear, Copy does not carry ContrastG, ContrastB or ContrastR; the destination
        ''' keeps its own per-colour contrast. As with tagInputTiming, pDes must be ByRef for the
        ''' caller's structure to change.
        ''' </summary>
        Public Sub Copy(ByVal pSrc As tagOutputTiming, ByRef pDes As tagOutputTiming)
            pDes.ResolutionMode = pSrc.ResolutionMode

            pDes.Resolution = pSrc.Resolution
            pDes.Aspect = pSrc.Aspect
            pDes.TestPattern = pSrc.TestPattern
            pDes.H_Zoom = pSrc.H_Zoom
            pDes.V_Zoom = pSrc.V_Zoom
            pDes.H_Pos = pSrc.H_Pos


            pDes.V_Pos = pSrc.V_Pos
            pDes.MaskColorR = pSrc.MaskColorR
            pDes.MaskColorG = pSrc.MaskColorG
            pDes.MaskColorB = pSrc.MaskColorB
            pDes.BackColorR = pSrc.BackColorR
            pDes.BackColorG = pSrc.BackColorG
            pDes.BackColorB = pSrc.BackColorB
            pDes.Contrast = pSrc.Contrast
            pDes.Brightness = pSrc.Brightness
            ' InStr returns a 1-based position, and Or combines the positions bitwise, so the
            ' total is 0 only when none of the names occurs. A plain "DALSAVEL-S16" match also covers
            ' "DALSAVEL-S16U". Only on other machines are FadeOutIn and HDCPmode copied; on these the
            ' destination keeps its own values.
            If (InStr(stGIVMachineName, "DALSAVEL-S16") Or
                InStr(stGIVMachineName, "DALSAVEL-S16U") Or
                InStr(stGIVMachineName, "DALSAVEL-S32") Or
                InStr(stGIVMachineName, "DALSAVEL-S32U") Or
                InStr(stGIVMachineName, "DALSAVEL-S08") Or
                InStr(stGIVMachineName, "DALSAVEL-S08U") Or
                InStr(stGIVMachineName, "DALSAVEL-S64") Or
                InStr(stGIVMachineName, "DALSAVEL-S08U") Or
                InStr(stGIVMachineName, "DALSAVEL-S64U")) = 0 Then
                pDes.FadeOutIn = pSrc.FadeOutIn
                pDes.HDCPmode = pSrc.HDCPmode
            End If

        End Sub

    End Structure

    '*** 20110728 ADD START 'VideoWall設定簡略化
    '*** 20110728 ADD END

    Public Delegate Sub GIVMachineNameChangedEventHandler(ByVal oldMachineName As String, ByVal newMachineName As String)

    ''' <summary>
    ''' Holds the polled hardware readings. Each array is declared by upper bound, so Power has 4
    ''' entries, Fan 18, each board array 16, and Input and Monitor 64.
    ''' </summary>
    Public Class tagStatus
        Public Power(3) As Integer
        Public Fan(17) As tagFan
        Public InBoard(15) As tagBoard
        Public OutBoard(15) As tagBoard
        Public AudioBoard(2) As tagBoard
        Public InWearing(15) As Integer
        Public OutWearing(15) As Integer
        Public AudioWearing(2) As Integer
        Public Input(63) As tagInputStatus
        Public Monitor(63) As tagMonitorStatus
        Public FrontPowerKey As Integer
        Public VideoSyncMode(15) As Integer

        Public Sub New()

            Dim i As Integer

            ' Power entries and fan Status start at -1, while rpm, temperatures and voltages start
            ' at 0. Because the arrays hold structures, their elements already exist and only the
            ' fields are set.
            For i = 0 To Power.Count - 1
                Power(i) = -1
            Next i

            For i = 0 To Fan.Count - 1
                Fan(i).rpm = 0
                Fan(i).Status = -1
            Next i

            For i = 0 To InBoard.Count - 1
                InBoard(i).Temperature = 0
                InBoard(i).Voltage = 0
            Next i

            For i = 0 To OutBoard.Count - 1
                OutBoard(i).Temperature = 0
                OutBoard(i).Voltage = 0
            Next i

            For i = 0 To AudioBoard.Count - 1
                AudioBoard(i).Temperature = 0
                AudioBoard(i).Voltage = 0
            Next i

            ' Status4 and Status5 are not set and remain Nothing, unlike Status1 to Status3, which
            ' start as empty strings.
            For i = 0 To Input.Count - 1
                Input(i).Status1 = ""
                Input(i).Status2 = ""
                Input(i).Status3 = ""
            Next i

            For i = 0 To Monitor.Count - 1
                Monitor(i).Status1 = ""
                Monitor(i).Status2 = ""
            Next i

            ' InWearing, OutWearing, AudioWearing and VideoSyncMode are not touched here and keep
            ' the Integer default 0.
            FrontPowerKey = 0

        End Sub

    End Class

    '*** 20110721 ADD END

    Public Class tagOutputPort                             '!*** Output Parameter ***
        ''' <summary>
        ''' Per-output port settings held by tagOutput. New marks several fields with -2, and Copy
        ''' uses negative values to decide whether Equalizer and VideoOutput may be overwritten.
        ''' </summary>
        Public Equalizer As Integer
        Public OutputMode As Integer
        Public OutputHDMIMode As Integer
        Public OutputHotPulgMask As Integer
        Public DeepColor As Integer
        Public AudioDigitalOutput As Integer
        Public Mute As Integer
        Public LipSync As Integer
        Public EmbeddedAudio As Integer
        Public SyncStatus As Integer
        Public SyncOutput As Integer
        Public VideoOutput As Integer
        Public SDIFormatConvert As Integer
        Public SDIOutputMode As Integer
        Public SDIAudioGroup As SDIOutputAudioGroup

        ''' <summary>
        ''' Because Copy only moves Equalizer and VideoOutput when both sides are non-negative, a
        ''' port straight from New (value -2) rejects those two fields until Clear or another write
        ''' gives it a value of 0 or more.
        ''' </summary>
        Public Sub New()
            Equalizer = -2
            OutputMode = -2
            OutputHDMIMode = -2
            OutputHotPulgMask = -2
            AudioDigitalOutput = -2
            SyncOutput = -2
            VideoOutput = -2
            SDIFormatConvert = -2
            SDIOutputMode = -2


            SDIAudioGroup = New SDIOutputAudioGroup(1, 2)
        End Sub

        ''' <summary>
        ''' Clear replaces the -2 markers with usable defaults and assigns a newly constructed audio
        ''' group, so the port no longer shares its previous group object.
        ''' </summary>
        Public Sub Clear()
            Equalizer = 0
            OutputMode = 0
            OutputHDMIMode = 0
            OutputHotPulgMask = 1
            DeepColor = 0
            AudioDigitalOutput = 1
            Mute = 0
            LipSync = 0
            EmbeddedAudio = 0
            SyncOutput = 4  ' DTV-2030リセットイニシャライズ時には745→720へ強制設定する 
            VideoOutput = 0
            SDIFormatConvert = 0
            SDIOutputMode = 1
            SDIAudioGroup = New SDIOutputAudioGroup(1, 2)
        End Sub

        ''' <summary>
        ''' SyncStatus and DeepColor are not transferred here.
        ''' </summary>
        Public Sub Copy(ByVal pSrc As tagOutputPort, ByRef pDes As tagOutputPort)

            ' Example: pSrc.Equalizer = 3 with pDes.Equalizer = -2 leaves pDes at -2; both values
            ' must be 0 or more for the copy to happen.
            If pSrc.Equalizer >= 0 And pDes.Equalizer >= 0 Then
                pDes.Equalizer = pSrc.Equalizer
            End If
            pDes.OutputMode = pSrc.OutputMode
            pDes.OutputHDMIMode = pSrc.OutputHDMIMode
            pDes.OutputHotPulgMask = pSrc.OutputHotPulgMask
            pDes.AudioDigitalOutput = pSrc.AudioDigitalOutput
            pDes.Mute = pSrc.Mute
            pDes.LipSync = pSrc.LipSync
            pDes.EmbeddedAudio = pSrc.EmbeddedAudio
            pDes.SyncOutput = pSrc.SyncOutput

            If pDes.VideoOutput >= 0 And pSrc.VideoOutput >= 0 Then
                pDes.VideoOutput = pSrc.VideoOutput
            End If
            pDes.SDIFormatConvert = pSrc.SDIFormatConvert
            pDes.SDIOutputMode = pSrc.SDIOutputMode
            ' pSrc.SDIAudioGroup must not be Nothing, otherwise the member access throws.
            pDes.SDIAudioGroup = pSrc.SDIAudioGroup.Copy

        End Sub
    End Class

    ''' <summary>
    ''' Each of the 64 ports is created in New, so no entry of OutputPort is Nothing after
    ''' construction.
    ''' </summary>
    Public Class tagOutput
        Public OutputPort(63) As tagOutputPort
        Public Sub New()
            For lCh = 0 To OutputPort.Count - 1
                OutputPort(lCh) = New tagOutputPort
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Per-input port settings held by tagInput, following the same -1 marker and Clear/Copy
    ''' pattern as tagOutputPort.
    ''' </summary>
    Public Class tagInputPort
        Public Equlaizer As Integer
        Public SignalCheck As Integer
        Public HDCP As Integer
        Public SDIInputAudioGroup As SDIInputAudioGroup
        Public SDIDualStreamSelect As Integer
        Public SDIInputGearBoxMode As Integer
        Public AudioStableWait As Integer

        ''' <summary>
        ''' -1 marks Equlaizer, SignalCheck and HDCP as unset. SDIDualStreamSelect,
        ''' SDIInputGearBoxMode and AudioStableWait start at 0.
        ''' </summary>
        Public Sub New()
            Equlaizer = -1
            SignalCheck = -1
            HDCP = -1
            SDIInputAudioGroup = SDIInputAudioGroup.Empty
        End Sub

        Public Sub Clear()
            Equlaizer = 1
            SignalCheck = 10
            HDCP = 1
            SDIInputAudioGroup = SDIInputAudioGroup.Empty
            SDIDualStreamSelect = 1
            AudioStableWait = 2
        End Sub

        ''' <summary>
        ''' Setting Equlaizer to -1 here means later Copy calls neither read it from nor write it to
        ''' this port. SDI and audio-wait fields are left as they are.
        ''' </summary>
        Public Sub ClearInUHD()
            Equlaizer = -1
            SignalCheck = 10
            HDCP = 2
        End Sub

        Public Sub Copy(ByVal pSrc As tagInputPort, ByRef pDes As tagInputPort)
            ' Example: an input reset by ClearInUHD has Equlaizer = -1, so copying a source with
            ' Equlaizer = 2 into it leaves -1.
            If pSrc.Equlaizer >= 0 And pDes.Equlaizer >= 0 Then
                pDes.Equlaizer = pSrc.Equlaizer
            End If
            pDes.SignalCheck = pSrc.SignalCheck
            pDes.HDCP = pSrc.HDCP
            ' SDIInputGearBoxMode is neither cleared nor copied by this class.
            pDes.SDIInputAudioGroup = pSrc.SDIInputAudioGroup.Copy
            pDes.SDIDualStreamSelect = pSrc.SDIDualStreamSelect
            pDes.AudioStableWait = pSrc.AudioStableWait
        End Sub
    End Class

    ''' <summary>
    ''' All 64 input ports are created in New, so no entry is Nothing.
    ''' </summary>
    Public Class tagInput
        Public InputPort(63) As tagInputPort
        Public Sub New()
            For lCh = 0 To InputPort.Count - 1
                InputPort(lCh) = New tagInputPort
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Per-input EDID settings. New and Clear set the same values, and ClearInUHD picks one of two
    ''' alternative default sets by board type.
    ''' </summary>
    Public Class tagEDIDPort

        Public EdidData As Integer
        Public External As Integer
        Public DeepColor As Integer
        Public FrameRate As Integer
        Public AudioChannel As Integer
        Public LinearPCM As Integer 'PCM
        Public AC3 As Integer       'DOLBYDIGITAL
        Public AAC As Integer
        Public Dolby As Integer
        Public DTS As Integer
        Public DTS_HD As Integer
        Public DolbyTrueHD As Integer
        Public WXGA As Integer

        Public Sub New()
            EdidData = 5
            External = 1
            DeepColor = 0
            FrameRate = 0
            AudioChannel = 0
            LinearPCM = 3
            AC3 = 0
            AAC = 0
            Dolby = 0
            DTS = 0
            DTS_HD = 0
            DolbyTrueHD = 0
            WXGA = 0
        End Sub

        Public Sub Clear()
            EdidData = 5
            External = 1
            DeepColor = 0
            FrameRate = 0
            AudioChannel = 0
            LinearPCM = 3
            AC3 = 0
            AAC = 0
            Dolby = 0
            DTS = 0
            DTS_HD = 0
            DolbyTrueHD = 0
            WXGA = 0


        End Sub

        Public Sub Copy(ByVal pSrc As tagEDIDPort, ByRef pDes As tagEDIDPort)
            pDes.EdidData = pSrc.EdidData
            ' External is taken from the source only when it is positive. Example: pSrc.External =
            ' 0 with pDes.External = 1 keeps 1.
            pDes.External = IIf(pSrc.External > 0, pSrc.External, pDes.External)
            pDes.DeepColor = pSrc.DeepColor
            pDes.FrameRate = pSrc.FrameRate
            pDes.AudioChannel = pSrc.AudioChannel
            pDes.LinearPCM = pSrc.LinearPCM
            pDes.AC3 = pSrc.AC3
            pDes.AAC = pSrc.AAC
            pDes.Dolby = pSrc.Dolby
            pDes.DTS = pSrc.DTS
            pDes.DTS_HD = pSrc.DTS_HD
            pDes.DolbyTrueHD = pSrc.DolbyTrueHD
            pDes.WXGA = pSrc.WXGA

        End Sub

        ''' <summary>
        ''' --1 is the negation of -1, so the cases match 1 and 2. Any other boardStarus value
        ''' leaves every field unchanged.
        ''' </summary>
        Public Sub ClearInUHD(ByVal boardStarus As Integer)
            Select Case boardStarus
                Case --1
                    ClearInDigitalBoadOfUHD()
                Case --2
                    ClearInHDBaseTBoadOfUHD()
            End Select
        End Sub

        ''' <summary>
        ''' Same defaults as Clear except EdidData 45. FrameRate is not reset here.
        ''' </summary>
        Private Sub ClearInDigitalBoadOfUHD()

            EdidData = 45
            External = 1
            DeepColor = 0
            AudioChannel = 0
            LinearPCM = 3
            AC3 = 0
            AAC = 0
            Dolby = 0
            DTS = 0
            DTS_HD = 0
            DolbyTrueHD = 0
            WXGA = 0

        End Sub

        ''' <summary>
        ''' Same as the digital variant but with EdidData 43. FrameRate is again left unchanged.
        ''' </summary>
        Private Sub ClearInHDBaseTBoadOfUHD()

            EdidData = 43
            External = 1
            DeepColor = 0
            AudioChannel = 0
            LinearPCM = 3
            AC3 = 0
            AAC = 0
            Dolby = 0
            DTS = 0
            DTS_HD = 0
            DolbyTrueHD = 0
            WXGA = 0

        End Sub

    End Class

    ''' <summary>
    ''' Holds one tagEDIDPort per input channel, each created in New, 64 in all.
    ''' </summary>
    Public Class tagEDID
        Public EDIDPort(63) As tagEDIDPort

        Public Sub New()
            For lCh = 0 To EDIDPort.Count - 1
                EDIDPort(lCh) = New tagEDIDPort
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Serial port settings. ChTransmission is sized by gOutputChannelMax, so it has
    ''' gOutputChannelMax + 1 entries, indexed from 0 to gOutputChannelMax.
    ''' </summary>
    Public Class tagComPort
        '********20110906 ADD START
        Public Bps As Integer

        Public DataBit As Integer
        Public ParityBit As Integer
        Public StopBit As Integer

        '*** 20110721 ADD START
        Public ChTransmission(gOutputChannelMax) As Integer
        Public ChRecieve As Integer
        Public mode As Integer

        ''' <summary>
        ''' Only the four format fields are set. ChTransmission, ChRecieve and mode keep the default
        ''' 0.
        ''' </summary>
        Public Sub New()
            Bps = 0
            DataBit = 0
            ParityBit = 0
            StopBit = 0
        End Sub

    End Class

    ''' <summary>
    ''' Network port settings. The three address arrays have four entries each, one per
    ''' dotted-decimal octet.
    ''' </summary>
    Public Class tagLanPort
        '********20110906 ADD START
        Public IPAddress(3) As Integer
        Public SubNetMask(3) As Integer
        Public Gateway(3) As Integer

        Public TCPPortNo As Integer

        '********20121120 ADD START
        Public HomePage As Integer
        '********20121120 ADD END

        '*** 20110721 ADD START
        Public ChTransmission(gOutputChannelMax) As Integer
        Public ChRecieve As Integer
        Public mode As Integer

        '*** 20170830 Add Start ***
        Public AutomaticDisconnectionTime As Integer '0:none 1:5s 2:10s 3:30s
        '*** 20170830 Add End   ***

        Public Sub New()
            IPAddress(0) = 192
            IPAddress(1) = 168
            IPAddress(2) = 1
            IPAddress(3) = 199
            SubNetMask(0) = 255
            SubNetMask(1) = 255
            SubNetMask(2) = 255
            SubNetMask(3) = 0
            Gateway(0) = 192
            Gateway(1) = 168
            Gateway(2) = 1
            Gateway(3) = 200
            ' TCPPortNo starts at 1100 and HomePage at 1. ChTransmission, ChRecieve and mode stay
            ' 0 as in tagComPort.
            TCPPortNo = 1100
            HomePage = 1

            '*** 20170830 Change Start ***
            AutomaticDisconnectionTime = 30
            '*** 20170830 Change End   ***

        End Sub

    End Class

    ''' <summary>
    ''' Each tagPort creates its own serial and network settings objects, so two tagPort instances
    ''' never share them.
    ''' </summary>
    Public Class tagPort
        Public ComPort As New tagComPort
        Public LanPort As New tagLanPort
    End Class

    ''' <summary>
    ''' One preset's stored video and audio values for a single output.
    ''' </summary>
    Public Class tagPresetMemory
        Public Video As Integer
        Public Audio As Integer

        Public Sub New()
            Video = 0
            Audio = 0
        End Sub

    End Class

    ''' <summary>
    ''' Preset memory for 64 outputs, each entry created in New.
    ''' </summary>
    Public Class tagMemory

        Public Output(63) As tagPresetMemory

        Public Sub New()
            For lCh = 0 To Output.Count - 1
                Output(lCh) = New tagPresetMemory
            Next
        End Sub

        ''' <summary>
        ''' The loop bound comes from this instance's Output array, not from pSrc or pDes. All three
        ''' arrays have 64 entries when built by New. pDes is a reference type, so its entries
        ''' change for the caller even though it is passed ByVal.
        ''' </summary>
        Public Sub Copy(ByVal pSrc As tagMemory, ByVal pDes As tagMemory)
            '*** 20110721 MOD START 5(出力数最大)と64(LUNA)の違いより
            For lCh As Integer = 0 To Output.Count - 1
                pDes.Output(lCh).Video = pSrc.Output(lCh).Video
                pDes.Output(lCh).Audio = pSrc.Output(lCh).Audio
            Next
            '*** 20110721 MOD END

        End Sub

        '*** 20110721 ADD START 5(出力数最大)と64(LUNA)の違いより
        Public Sub Clear()
            ' Clear sets every Video and Audio value to -1, whereas New leaves them at 0.
            For lCh = 0 To Output.Count - 1
                Output(lCh).Video = -1
                Output(lCh).Audio = -1
            Next lCh
        End Sub
        '*** 20110721 ADD END
    End Class

    ''' <summary>
    ''' Settings for a bitmap display, with Clear setting every field to 0.
    ''' </summary>
    Public Structure tagBitmapConfig
        Public HZoom As Integer
        Public VZoom As Integer
        Public Position As Integer
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
        Public Status As Integer
        Public PalletNo As Integer
        Public Aspect As Integer
        Public PowerOnBitmap As Integer

        Public Sub Clear()
            HZoom = 0
            VZoom = 0
            Position = 0
            Red = 0
            Green = 0
            Blue = 0
            Status = 0
            PalletNo = 0
            Aspect = 0
            PowerOnBitmap = 0
        End Sub

        ''' <summary>
        ''' Copies into the instance it is called on. HZoom, VZoom and PalletNo are not taken from
        ''' pSrc.
        ''' </summary>
        Public Sub Copy(ByVal pSrc As tagBitmapConfig)
            Status = pSrc.Status
            Position = pSrc.Position
            Red = pSrc.Red
            Green = pSrc.Green
            Blue = pSrc.Blue
            Aspect = pSrc.Aspect
            PowerOnBitmap = pSrc.PowerOnBitmap
        End Sub
    End Structure

    ''' <summary>
    ''' Front panel settings. KeyLock has six entries, indices 0 to 5.
    ''' </summary>
    Public Class tagOthers
        Public KeyLock(5) As Integer                  '[0]:Enter
        '[1]:↑
        '[2]:↓
        '[3]:←
        '[4]:→
        Public KeyLockState As Integer        '0:Unlock 1:Lock
        Public Buzzer As Integer
        Public FrontPower As Integer

        ''' <summary>
        ''' Every KeyLock entry starts at 1, while KeyLockState starts at 0 (Unlock) and Buzzer at
        ''' 1.
        ''' </summary>
        Public Sub New()
            Dim lCh As Integer
            For lCh = 0 To KeyLock.Count - 1
                KeyLock(lCh) = 1
            Next lCh
            KeyLockState = 0
            Buzzer = 1
            FrontPower = 0
        End Sub

        ''' <summary>
        ''' stName is not declared in this class, so clearing it affects state outside this
        ''' instance.
        ''' </summary>
        Public Sub NameClear()
            stName = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' Serial format values. DataSet writes all four in one call.
    ''' </summary>
    Public Structure tagComFormat
        Public Bps As Integer
        Public DataBit As Integer
        Public Parity As Integer
        Public StopBit As Integer

        Public Sub DataSet(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal pStopBit As Integer)
            Bps = pBps
            DataBit = pDataBit
            Parity = pParity
            StopBit = pStopBit
        End Sub
    End Structure

    ''' <summary>
    ''' One board's readings, stored per board in tagStatus.InBoard, OutBoard and AudioBoard.
    ''' </summary>
    Public Structure tagBoard
        Public Temperature As Integer
        Public TemperatureStatus As Integer
        Public Voltage As Integer
    End Structure

    ''' <summary>
    ''' One fan's status and speed, stored per fan in tagStatus.Fan.
    ''' </summary>
    Public Structure tagFan
        Public Status As Integer
        Public rpm As Integer
    End Structure

    ''' <summary>
    ''' Status text for one input. tagStatus.New sets only the first three fields.
    ''' </summary>
    Public Structure tagInputStatus
        Public Status1 As String
        Public Status2 As String
        Public Status3 As String
        Public Status4 As String
        Public Status5 As String
    End Structure

    ''' <summary>
    ''' Status text for one monitor, stored per monitor in tagStatus.Monitor.
    ''' </summary>
    Public Structure tagMonitorStatus
        Public Status1 As String
        Public Status2 As String
    End Structure
    Private _MultiWindows() As MultiWindowGroup
    ''' <summary>
    ''' Get returns the stored array itself, so a caller that changes its elements changes the
    ''' module's copy. Until Set is called the value is Nothing.
    ''' </summary>
    Public Property MultiWindows As MultiWindowGroup()
        Get
            Return _MultiWindows
        End Get
        Set(ByVal value As MultiWindowGroup())
            _MultiWindows = value
        End Set
    End Property

End Module

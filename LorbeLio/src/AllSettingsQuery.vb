Public Class AllSettingsQuery
    Public Shared Sub Read()
        ' This order decides the order of queries on the link. Moving a group ahead of
        ' ReadDeviceInformation would run the model-name checks before the @GIV query has been
        ' sent.
        Call ReadDeviceInformation()
        Call ReadOutputTiming()
        Call ReadOutputSettings()
        Call ReadInputImage()
        Call ReadInputSettings()
        Call ReadInputTiming()
        Call ReadPictureAdjustment()
        Call ReadOutputAudio()
        Call ReadInputAudio()
        Call ReadEdid()
        Call ReadRS232C()
        Call ReadLAN()
        Call ReadPresetMemory()
        Call ReadBitmap()
        Call ReadMultiWindow()
        Call ReadOthers()
    End Sub

    Public Shared Sub ReadDeviceInformation()
        Call mSendMessage("@GIV", True, 3000)
    End Sub

    Public Shared Sub ReadOutputTiming()
        ' The same @GSS prefix is sent with 1 here and with 0 in ReadInputImage.
        ' LoadOutputTiming_Display runs after that call and before the per-channel queries.
        Call GetCommandSend(1, "@GSS,", "", 3000)
        Call LoadOutputTiming_Display() ' Output Timing Display
        ' Channels are numbered from 1, so with gOutputChannelMax = 4 this sends eight messages,
        ' @GVW,1 and @GES,1 through @GVW,4 and @GES,4, before the single @GIM.
        For i As Integer = 1 To gOutputChannelMax
            Call mSendMessage($"@GVW,{i}", True, 3000)
            Call mSendMessage($"@GES,{i}", True, 3000)
        Next

        Call mSendMessage("@GIM", True, 3000)
    End Sub

    Public Shared Sub ReadOutputSettings()
        Call mSendMessage("@GDM", True, 3000)

        ' InStr returns 0 when the substring is absent, so @GEQ goes out only when the name
        ' contains neither model string anywhere. Because And is used, both InStr calls are always
        ' evaluated.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
            Call mSendMessage("@GEQ", True, 3000)
        End If

        Call mSendMessage("@GHM", True, 3000)
        Call mSendMessage("@GMK", True, 3000)
        Call mSendMessage("@GDO", True, 3000)

        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 Then
            Call mSendMessage("@GDC", True, 3000)
        End If

        ' The firmware-dependent queries below are reached only on DALSAVEL2 models. The 12G SDI check
        ' in ReadInputSettings and ReadLAN does not require DALSAVEL2.
        If IsDALSAVEL2Series() Then
            Call mSendMessage("@GAM", True, 3000)
            Call mSendMessage("@GLO", True, 3000)

            ' GetAudioBoardcFromUnit runs before the per-channel @GAS queries, and both are
            ' skipped unless the audio-board firmware check passes.
            If IsAudioBoardFarmVersion() Then
                Call GetAudioBoardcFromUnit()

                For i As Integer = 1 To gOutputChannelMax
                    Call mSendMessage("@GAS," & i.ToString(), True, 3000)
                Next
            End If

            ' Every output channel gets @GUY before any @GBO is sent, so for two channels the
            ' order is @GUY,1, @GUY,2, @GBO,1, @GBO,2.
            If IsNoSignalCommandFirmVersion() Then
                For i As Integer = 1 To gOutputChannelMax
                    Call mSendMessage("@GUY," & i.ToString(), True, 3000)
                Next

                For i As Integer = 1 To gOutputChannelMax
                    Call mSendMessage("@GBO," & i.ToString(), True, 3000)
                Next
            End If

            If Is12GSDIFirmVersion() Then
                Call mSendMessage("@GDF", True, 3000)
                Call mSendMessage("@GOG", True, 3000)
                Call mSendMessage("@GGO", True, 3000)

                ' Unlike the loops above, @GFA and @GEN alternate per channel: @GFA,1, @GEN,1,
                ' @GFA,2 and so on.
                For i As Integer = 1 To gOutputChannelMax
                    Call mSendMessage("@GFA," & i.ToString(), True, 3000)
                    Call mSendMessage("@GEN," & i.ToString(), True, 3000)
                Next
            End If
        End If
    End Sub

    Public Shared Sub ReadInputImage()
        Call GetCommandSend(0, "@GSS,", "", 3000)

        Call LoadInputTiming_Display() ' Input Timing Display
    End Sub

    Public Shared Sub ReadInputSettings()
        Call mSendMessage("@GDT", True, 3000)

        ' InStr matches substrings, so @GIQ is skipped whenever any listed string appears anywhere
        ' in the machine name.
        If InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 And InStr(stGIVMachineName, "DALSAVEL-S16") = 0 And InStr(stGIVMachineName, "DALSAVEL-S16U") = 0 And
                InStr(stGIVMachineName, "DALSAVEL-S32") = 0 And InStr(stGIVMachineName, "DALSAVEL-S32U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And
                InStr(stGIVMachineName, "DALSAVEL-S64") = 0 And InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
            Call mSendMessage("@GIQ", True, 3000)
        End If

        Call mSendMessage("@GHE", True, 3000)

        If IsSDIFarmVersion() Then
            Call mSendMessage("@GAG", True, 3000)
            Call mSendMessage("@GDU", True, 3000)
        End If

        ' A 12G SDI firmware alone is not enough. Names containing DALSAVEL-S64U never send @GIG.
        If Is12GSDIFirmVersion() And InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
            Call mSendMessage("@GIG", True, 3000)
        End If
    End Sub

    Public Shared Sub ReadInputTiming()
    End Sub

    Public Shared Sub ReadPictureAdjustment()
        ' The zero-based loop sends one-based channel numbers, the same 1 to gOutputChannelMax
        ' range as ReadOutputTiming. It sends three queries per output channel, then five per
        ' input channel.
        For i As Integer = 0 To gOutputChannelMax - 1
            Call mSendMessage($"@GOB,{i + 1}", True, 3000)
            Call mSendMessage($"@GOC,{i + 1}", True, 3000)
            Call mSendMessage($"@GGM,{i + 1}", True, 3000)
        Next

        For i As Integer = 0 To gInputChannelMax - 1
            Call mSendMessage($"@GFL,{i + 1}", True, 3000)
            Call mSendMessage($"@GIB,{i + 1}", True, 3000)
            Call mSendMessage($"@GIC,{i + 1}", True, 3000)
            Call mSendMessage($"@GHU,{i + 1}", True, 3000)
            Call mSendMessage($"@GST,{i + 1}", True, 3000)
        Next
    End Sub

    Public Shared Sub ReadOutputAudio()

    End Sub

    Public Shared Sub ReadInputAudio()
        Call mSendMessage("@GAW", True, 3000)
    End Sub

    Public Shared Sub ReadEdid()
        ' @GEC, @GDI and @GSP go to every model. Because the DALSAVEL2 check is made twice, @GHZ
        ' falls between @GDI and @GSP in the sequence.
        Call mSendMessage("@GEC", True, 3000)

        If IsDALSAVEL2Series() Then
            ' DALSAVEL2 models send @GVF and all other models send @GED. The two are never both sent.
            Call mSendMessage("@GVF", True, 3000)
        Else
            Call mSendMessage("@GED", True, 3000)
        End If

        Call mSendMessage("@GDI", True, 3000)

        If IsDALSAVEL2Series() Then
            Call mSendMessage("@GHZ", True, 3000)
        End If

        Call mSendMessage("@GSP", True, 3000)

        ' One @GAF query is sent per input channel, numbered from 1 up to gInputChannelMax.
        For i As Integer = 0 To gInputChannelMax - 1
            Call mSendMessage($"@GAF,{i + 1}", True, 3000)
        Next

    End Sub

    Public Shared Sub ReadRS232C()
        Call mSendMessage("@GCT", True, 3000)
        Call mSendMessage("@GLM", True, 3000)
        Call mSendMessage("@G++", True, 3000)
        Call mSendMessage("@G+R", True, 3000)
        Call mSendMessage("@G+S", True, 3000)

        ' LAN設定
        If IsEnableLANTransmissionMode Then
            ' These three queries are sent only while IsEnableLANTransmissionMode is True.
            ' Otherwise ReadRS232C ends after @G+S.
            Call mSendMessage("@G--", True, 3000)
            Call mSendMessage("@G-R", True, 3000)
            Call mSendMessage("@G-S", True, 3000)
        End If
    End Sub

    Public Shared Sub ReadLAN()
        Call mSendMessage("@GIP", True, 3000)
        Call mSendMessage("@GSB", True, 3000)

        If Is12GSDIFirmVersion() Then
            Call mSendMessage("@GGW", True, 3000)
        End If

        Call mSendMessage("@GLP", True, 3000)

        ' @GLD always carries the fixed argument 1 and is sent after @GLP, only when the gateway
        ' firmware check passes.
        If IsGatewaySuppotFirmwareVersion() Then
            Call mSendMessage("@GLD,1", True, 3000)
        End If

    End Sub

    Private Shared Sub ReadPresetMemory()
        ' One @GCM query is sent per preset, numbered 1 to gCrossPointMemoryMax. This is the only
        ' Private read routine, so outside the class it runs only through Read.
        For i As Integer = 0 To gCrossPointMemoryMax - 1
            Call mSendMessage($"@GCM,{i + 1}", True, 3000)
        Next
    End Sub

    Public Shared Sub ReadBitmap()
        Call GetBitmapCommand()
    End Sub

    Public Shared Sub ReadMultiWindow()
        ' Each output channel gets thirteen queries, so gOutputChannelMax = 8 yields 104 messages.
        ' Only @GDG carries the extra @BD field before the channel number.
        For i As Integer = 0 To gOutputChannelMax - 1
            Call mSendMessage($"@GOP,{i + 1}", True, 3000)
            Call mSendMessage($"@GWA,{i + 1}", True, 3000)
            Call mSendMessage($"@GQP,{i + 1}", True, 3000)
            Call mSendMessage($"@GEB,{i + 1}", True, 3000)
            Call mSendMessage($"@GDG,@BD,{i + 1}", True, 3000)
            Call mSendMessage($"@GWP,{i + 1}", True, 3000)
            Call mSendMessage($"@GSE,{i + 1}", True, 3000)
            Call mSendMessage($"@GWV,{i + 1}", True, 3000)
            Call mSendMessage($"@GTO,{i + 1}", True, 3000)
            Call mSendMessage($"@GTS,{i + 1}", True, 3000)
            Call mSendMessage($"@GFW,{i + 1}", True, 3000)
            Call mSendMessage($"@GFC,{i + 1}", True, 3000)
            Call mSendMessage($"@GEW,{i + 1}", True, 3000)
        Next i
    End Sub

    Public Shared Sub ReadOthers()
        ' @GLM is also queried in ReadRS232C, so a full Read sends it twice. @GLS follows only on
        ' DALSAVEL2 models.
        Call mSendMessage("@GLM", True, 3000)

        If IsDALSAVEL2Series() Then
            Call mSendMessage("@GLS", True, 3000)
        End If
    End Sub

End Class

Option Strict Off
Option Explicit On

Partial Module Module1

#Region "受信解析"

    ''' <summary>
    ''' Applies the unit's reply pMsg (a get reply or the echo of a set), read from its own header
    ''' and fields; a short or malformed reply leaves the state as it was. Replies not handled here
    ''' go to mCheckMessageSettings.
    ''' </summary>
    Public Sub mCheckMessage(ByVal pMsg As String)
        Dim lParamString(1024) As String
        Dim lParam() As Integer
        Dim lNo As Integer

        Try
            Select Case Left(pMsg, 4)
                Case "@GIV"
                    ' @GIV,model,version,f3,f4; the channel count is the number in the model name,
                    ' e.g. DALSAVEL-S32U or DALSAVEL-12UHD.
                    If mGetParamString(pMsg, lParamString) <> 4 Then Exit Sub
                    If Not lParamString(1) Like "*#*" Then Exit Sub
                    lNo = Val(Replace(Mid(lParamString(0), InStrRev(lParamString(0), "-") + 1), "S", ""))
                    If lNo < 1 Or lNo > INPUT_MAX Then Exit Sub
                    stGIVMachineName = lParamString(0)
                    stGIVMachineVersion = lParamString(1)
                    gInputChannelMax = lNo
                    gOutputChannelMax = lNo
                    gPresetMemoryMax = 32
                    gCrossPointMemoryMax = 32
                    gConnectionMax = 1
                    gModelType = eModelType.NORMALSERIES
                    gPowerMax = IIf(lNo > 32, 4, IIf(lNo > 16, 2, 1))
                    gFanMax = IIf(IsDALSAVEL2Series(), IIf(lNo > 32, 10, IIf(lNo > 8, 5, 4)), IIf(lNo > 32, 18, IIf(lNo > 16, 10, 5)))
                    gRowMax = IIf(lNo > 16, 2, 1)
                    gGIVFlag = True

                Case "@GDS", "@SDS"
                    lParam = mGetValues(pMsg, 1)
                    If lParam Is Nothing Then Exit Sub
                    gStatus.FrontPowerKey = lParam(0)
                    mPowerVisible(lParam(0) <> 0)

                Case "@GSS"
                    ' @GSS,side,code per slot: side 0 inputs, 1 outputs (4 channels a slot), 2 audio.
                    lParam = mGetValues(pMsg, 2)
                    If lParam Is Nothing Then Exit Sub
                    Select Case lParam(0)
                        Case 0
                            mSetValues(lParam, 1, gStatus.InWearing, (gInputChannelMax + 3) \ 4)
                        Case 1
                            mSetValues(lParam, 1, gStatus.OutWearing, (gOutputChannelMax + 3) \ 4)
                        Case 2
                            mSetValues(lParam, 1, gStatus.AudioWearing, Math.Min(lParam.Length - 1, gStatus.AudioWearing.Length))
                    End Select

                Case "@GPS"
                    lParam = mGetValues(pMsg, gPowerMax)
                    If lParam Is Nothing Then Exit Sub
                    mSetValues(lParam, 0, gStatus.Power, gPowerMax)

                Case "@GFS"
                    ' @GFS,status,rpm per fan.
                    lParam = mGetValues(pMsg, gFanMax * 2)
                    If lParam Is Nothing Then Exit Sub
                    For lCh = 0 To gFanMax - 1
                        gStatus.Fan(lCh).Status = lParam(lCh * 2)
                        gStatus.Fan(lCh).rpm = lParam(lCh * 2 + 1)
                    Next

                Case "@GSW", "@GVA"
                    ' @GSW,input per output (DALSAVEL2, video and audio alike); @GVA,video,audio per output.
                    lParam = mGetValues(pMsg, gOutputChannelMax * IIf(pMsg Like "@GVA*", 2, 1))
                    If lParam Is Nothing Then Exit Sub
                    mSetRouting(lParam, 0, gMemory(0), pMsg Like "@GVA*")
                    frmMainPanel.DisplayChannelSelect(False)

                Case "@SSW", "@IOS", "@IOV", "@IOA"
                    ' Echo of input,output pairs: output 0 is every output, input 0 is off.
                    lParam = mGetValues(pMsg, 2)
                    If lParam Is Nothing OrElse lParam.Length Mod 2 <> 0 Then Exit Sub
                    For lCh = 0 To lParam.Length - 1 Step 2
                        For lNo = IIf(lParam(lCh + 1) = 0, 1, lParam(lCh + 1)) To IIf(lParam(lCh + 1) = 0, gOutputChannelMax, lParam(lCh + 1))
                            If Not pMsg Like "@IOA*" Then gMemory(0).Output(lNo - 1).Video = lParam(lCh)
                            If Not pMsg Like "@IOV*" Then gMemory(0).Output(lNo - 1).Audio = lParam(lCh)
                        Next
                    Next
                    frmMainPanel.DisplayChannelSelect(False)

                Case "@GPN"
                    ' @GPN,n,name: the name is the rest of the line and may be empty.
                    lParamString = Split(pMsg, ",", 3)
                    If lParamString.Length <> 3 Then Exit Sub
                    lNo = Val(lParamString(1))
                    If lNo < 1 Or lNo > PRESETMEMORY_MAX Then Exit Sub
                    gPresetMemoryName(lNo - 1) = lParamString(2)

                Case "@GCM"
                    ' @GCM,n,list: laid out as @GSW on DALSAVEL2, as @GVA on the other models.
                    lParam = mGetValues(pMsg, 1 + gOutputChannelMax * IIf(IsDALSAVEL2Series(), 1, 2))
                    If lParam Is Nothing OrElse lParam(0) < 1 OrElse lParam(0) > PRESETMEMORY_MAX Then Exit Sub
                    mSetRouting(lParam, 1, gMemory(lParam(0)), Not IsDALSAVEL2Series())

                Case Else
                    mCheckMessageSettings(pMsg)
            End Select

        Catch ex As Exception
            Console.WriteLine("mCheckMessage " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The fields after the header as whole numbers, or Nothing when there are fewer than pMin or
    ''' one is not a whole number.
    ''' </summary>
    Private Function mGetValues(ByVal pMsg As String, ByVal pMin As Integer) As Integer()
        Dim lParamString(1024) As String
        Dim lCount As Integer = mGetParamString(pMsg, lParamString)

        If lCount < pMin Or lCount = 0 Then Return Nothing
        Dim lParam(lCount - 1) As Integer
        For i = 0 To lCount - 1
            If Not Integer.TryParse(lParamString(i), lParam(i)) Then Return Nothing
        Next
        Return lParam
    End Function

    Private Sub mSetValues(ByVal pParam() As Integer, ByVal pFirst As Integer, ByVal pDes() As Integer, ByVal pCount As Integer)
        If pParam.Length < pFirst + pCount Then Exit Sub
        Array.Copy(pParam, pFirst, pDes, 0, pCount)
    End Sub

    Private Sub mSetRouting(ByVal pParam() As Integer, ByVal pFirst As Integer, ByVal pMemory As tagMemory, ByVal pPair As Boolean)
        Dim lStep As Integer = IIf(pPair, 2, 1)

        For lCh = 0 To gOutputChannelMax - 1
            pMemory.Output(lCh).Video = pParam(pFirst + lCh * lStep)
            pMemory.Output(lCh).Audio = pParam(pFirst + lCh * lStep + lStep - 1)
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Opens the link, sends the set commands in order and closes it again. Each reply must echo its
    ''' command (an @SBM reply only its header); the first that does not stops the rest and gives False.
    ''' </summary>
    Public Function mSendCommands(ByVal pCmds As IEnumerable(Of String)) As Boolean
        If mOpen() = False Then Return False
        For Each msg As String In pCmds
            If InStr(mSendMessage(msg, True, 3000), If(Left(msg, 4) = "@SBM", "@SBM", msg)) = 0 Then
                mClose()
                Return False
            End If
        Next
        mClose()
        Return True
    End Function

End Module

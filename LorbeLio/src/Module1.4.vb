' Talks to a connected unit through mSendMessage, reads board type codes from gStatus, checks
' candidate timing values and writes status text to the forms. The query functions send commands
' in a fixed order and return False at the first reply that fails its check, so later commands go
' out only after earlier ones succeed. IsDALSAVEL2Series, IsScalerFarmVersion and
' IsBitmap4FarmVersion decide which commands are sent and whether they go per channel or once per
' block. The output channel classifiers share one rule: a 1-based channel maps to board
' (channel-1)\4 in gStatus.OutWearing. The status writers pick a form from the task flags and
' marshal only the main panel to the UI thread.
Partial Module Module1

    ''' <summary>
    ''' Reads the unit's state by sending a fixed sequence of query commands. A step fails unless
    ''' the reply contains the command text, and the first failure returns False with the progress
    ''' text left where it stopped. pMode True reports on frmStatus.lblStatus and False reports on
    ''' the main strip through mToolStripStatusMsg. The method returns True when the front power key
    ''' reads 0 or after the last query; an exception is written to the console and returns False.
    ''' </summary>
    Public Function mLoadStatus(ByVal pMode As Boolean) As Boolean  '装置パネルより入力チェックに切り替わる時,またはステータス取り込み時
        mLoadStatus = False
        Try

            If pMode Then
                frmStatus.lblStatus.ForeColor = Color.Blue
                frmStatus.lblStatus.Text = ""
            Else
                mToolStripStatusMsg(Color.Blue, My.Resources.STR001)
            End If

            '型名の取得 
            Dim Msg As String

            ' @GDS is skipped when the machine name contains "DALSAVEL-16" or the unit is DALSAVEL2 series.
            If (InStr(stGIVMachineName, "DALSAVEL-16") = 0 And Not IsDALSAVEL2Series()) Then
                Msg = "@GDS"
                ' InStr returns 0 when the reply lacks the echoed command, and also for an empty
                ' reply. The same failure test is used for every query below.
                If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                    Exit Function
                End If
            End If

            'フロントスイッチ
            Msg = "@GFS"
            If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                Exit Function
            End If

            Msg = "@GPS" 'パネルスイッチ
            If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                Exit Function
            End If

            ' This is checked only after the front and panel switch queries succeed. With the key
            ' at 0, no board queries are sent, yet the method still reports success and shows
            ' STR155 or STR000.
            If gStatus.FrontPowerKey = 0 Then
                mLoadStatus = True
                If pMode Then
                    '"フロントスイッチがOFFです。ONにしてください。"
                    frmStatus.lblStatus.ForeColor = Color.Black
                    frmStatus.lblStatus.Text = My.Resources.STR155
                Else
                    mToolStripStatusMsg(Color.Black, My.Resources.STR000)
                End If
                Exit Function
            End If

            Dim vCount As Integer
            ' vCount is the number of progress steps behind vPer. With 16 inputs and 16 outputs,
            ' per-channel models give 4+4+16+16=40 steps of 2.5% each. Farm units outside
            ' IsDALSAVEL2Series give 4+4+1+1=10, because each block query counts once. The sum is
            ' a Double and is rounded once when assigned to the Integer.
            If (Not IsScalerFarmVersion()) Then
                vCount = (gInputChannelMax / 4) + (gOutputChannelMax / 4) + gInputChannelMax + gOutputChannelMax
            Else
                If (IsDALSAVEL2Series()) Then
                    vCount = (gInputChannelMax / 4) + (gOutputChannelMax / 4) + gInputChannelMax + gOutputChannelMax
                Else
                    vCount = (gInputChannelMax / 4) + (gOutputChannelMax / 4) + (gInputChannelMax / gInputChannelMax) + (gOutputChannelMax / gOutputChannelMax)
                End If
            End If
            ' The progress text uses Fix, which truncates: after 3 of 40 steps, 3*2.5=7.5 is shown
            ' as 7 %.
            Dim vPer As Single = 100 / vCount
            Dim vCounter As Integer = 0

            Dim i As Integer
            ' One board query is sent per group of four inputs, with 1-based board numbers. CInt
            ' rounds halves to even, so 6 inputs give CInt(1.5)=2 boards and 10 inputs give
            ' CInt(2.5)=2.
            For i = 0 To CInt(gInputChannelMax / 4) - 1
                ' The message is, for example, "@GST,0,2" for the second input board, or starts
                ' with "@GBS" on IsDALSAVEL2Series units. The 0 field marks the input side.
                Msg = GetBoardStatusFormat() & ",0," & (i + 1)
                If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                    Exit Function
                End If

                vCounter += 1
                If pMode Then
                    frmStatus.lblStatus.ForeColor = Color.Blue
                    '"入力チェック中です。%d%%完了しました。(vCount-vCounter)"
                    frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                Else
                    mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                End If
                ''画面の再描画(コントロールの描画及びメッセージ処理中でなければ,再描画し制御を戻す)
                System.Windows.Forms.Application.DoEvents()
            Next i
            For i = 0 To CInt(gOutputChannelMax / 4) - 1
                ' Output boards use the same loop with 1 in the side field, for example
                ' "@GST,1,1".
                Msg = GetBoardStatusFormat() & ",1," & (i + 1)
                If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                    Exit Function
                End If

                vCounter += 1
                If pMode Then
                    frmStatus.lblStatus.ForeColor = Color.Blue
                    '"入カチェック中です。%d%%完了しました。(vCount-vCounter)"
                    frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                Else
                    mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                End If
                '画面の再描画(コントロールの描画及びメッセージ処理中でなければ,再描画し制御を戻す)
                System.Windows.Forms.Application.DoEvents()
            Next i

            ' Per-channel models query each input channel by its 1-based number, so channel 3
            ' sends "@GIS,3,0". Farm models send a single @GII instead, which counts as one
            ' progress step.
            If (Not IsScalerFarmVersion()) Then
                For i = 0 To gInputChannelMax - 1 'すべてのスケーラーボードに対して(入力チェック)
                    '入力ステータス
                    Msg = "@GIS," & i + 1 & ",0"
                    If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                        Exit Function
                    End If

                    vCounter += 1
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"入カチェック中です。%d%%完了しました。(vCount-vCounter)"
                        frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                    Else
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                    End If
                    '画面の再描画(コントロールの描画及びメッセージ処理中でなければ,再描画し制御を戻す)
                    System.Windows.Forms.Application.DoEvents()
                Next i
            Else
                If (IsDALSAVEL2Series()) Then
                    '入力ステータス
                    Msg = "@GII"
                    If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                        Exit Function
                    End If

                    vCounter += 1
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"入カチェック中です。%d%%完了しました。(vCount-vCounter)"
                        frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                    Else
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                    End If
                Else
                    '入力ステータス
                    Msg = "@GII"
                    If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                        Exit Function
                    End If

                    vCounter += 1
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"入カチェック中です。%d%%完了しました。(vCount-vCounter)"
                        frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                    Else
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                    End If
                End If
            End If

            ' Outputs follow the same split with one difference: IsDALSAVEL2Series farm units
            ' still send @GOS per channel, while other farm units send one @GOI.
            If (Not IsScalerFarmVersion()) Then
                For i = 0 To gOutputChannelMax - 1 'すべてのスケーラーボードに対して(出力チェック)
                    '出力ステータス
                    Msg = "@GOS," & i + 1 & ",0"
                    If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                        Exit Function
                    End If

                    vCounter += 1
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"出力チェック中です。%d%%完了しました。(vCount-vCounter)"
                        frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                    Else
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                    End If
                    ''画面の再描画(コントロールの描画及びメッセージ処理中でなければ,再描画し制御を戻す)
                    System.Windows.Forms.Application.DoEvents()
                Next i

                ' On completion, frmStatus shows STR155, or the main strip shows STR000 in black.
                If pMode Then
                    frmStatus.lblStatus.ForeColor = Color.Blue
                    '"入カチェック終了しました"
                    frmStatus.lblStatus.Text = My.Resources.STR155
                Else
                    mToolStripStatusMsg(Color.Black, My.Resources.STR000)
                End If
            Else
                If (IsDALSAVEL2Series()) Then
                    For i = 0 To gOutputChannelMax - 1 'すべてのスケーラーボードに対して(出力チェック)
                        '出力ステータス
                        Msg = "@GOS," & i + 1 & ",0"
                        If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                            Exit Function
                        End If

                        vCounter += 1
                        If pMode Then
                            frmStatus.lblStatus.ForeColor = Color.Blue
                            '"出力チェック中です。%d%%完了しました。(vCount-vCounter)"
                            frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                        Else
                            mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                        End If
                        ''画面の再描画(コントロールの描画及びメッセージ処理中でなければ,再描画し制御を戻す)
                        System.Windows.Forms.Application.DoEvents()
                    Next i
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"入カチェック終了しました"
                        frmStatus.lblStatus.Text = My.Resources.STR155
                    Else
                        mToolStripStatusMsg(Color.Black, My.Resources.STR000)
                    End If
                Else
                    ' This step does not advance vCounter, so the percentage shown is the value
                    ' reached after @GII. With 16 inputs and 16 outputs that is 9*10 = 90 %.
                    Msg = "@GOI"
                    If (InStr(mSendMessage(Msg, True, 3000), Msg) = 0) Then
                        Exit Function
                    End If
                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"出力チェック中です。%d%%完了しました。(vCount-vCounter)"
                        frmStatus.lblStatus.Text = My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %"
                    Else
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR001 & " " & Fix(vCounter * vPer) & " %")
                    End If

                    If pMode Then
                        frmStatus.lblStatus.ForeColor = Color.Blue
                        '"入カチェック終了しました"
                        frmStatus.lblStatus.Text = My.Resources.STR155
                    Else
                        mToolStripStatusMsg(Color.Black, My.Resources.STR000)
                    End If
                End If

            End If
            ' Reached only when every query in the chosen branch has succeeded.
            mLoadStatus = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Chooses the board status command prefix used in mLoadStatus. The function has no declared
    ''' type, so it returns Object, which is concatenated as a string.
    ''' </summary>
    Private Function GetBoardStatusFormat()
        Dim result
        If IsDALSAVEL2Series() Then
            result = "@GBS"
        Else
            result = "@GST"
        End If
        Return result
    End Function
    Public Function GetBitmapCommand() As Boolean
        GetBitmapCommand = False

        If (mSendMessage("@GBM", True, 3000) = "") Then
            Exit Function
        End If

        If (mSendMessage("@GPB", True, 3000) = "") Then
            Exit Function
        End If

        If Not IsBitmap4FarmVersion() Then
            If (mSendMessage("@GZP", True, 3000) = "") Then
                Exit Function
            End If

            If (mSendMessage("@GBT", True, 3000) = "") Then
                Exit Function
            End If
        End If

        ' Output numbers are sent 1-based: with 8 outputs, "@GBB,1" through "@GBB,8".
        For i As Integer = 0 To gOutputChannelMax - 1
            If (mSendMessage("@GBB," & i + 1, True, 3000) = "") Then
                Exit Function
            End If

            If IsBitmap4FarmVersion() Then
                If (mSendMessage("@GZP," & i + 1, True, 3000) = "") Then
                    Exit Function
                End If

                If (mSendMessage("@GBT," & i + 1, True, 3000) = "") Then
                    Exit Function
                End If
            End If
        Next

        GetBitmapCommand = True
    End Function
    ''' <summary>
    ''' Reads the audio board setting, then output lip sync, then every embedded audio output,
    ''' returning False at the first failure.
    ''' </summary>
    Public Function GetAudioBoardSettingAllFromUnit() As Boolean
        If (Not GetAudioBoardcFromUnit()) Then
            Return False
        End If

        If Not GetOutputLipSyncFromUnit() Then
            Return False
        End If

        ' The embedded audio helper is chosen from the first audio board's code in
        ' gStatus.AudioWearing(0). It supplies the output count and maps each 0-based index to the
        ' parameter sent in @GAS.
        Dim audio As IEmbeddedAudio = EmbeddedAudioCreator.GetEmbeddedAudio(gStatus.AudioWearing(0))
        For i As Integer = 0 To audio.OutputCountMax - 1
            If (Not GetEmbeddedAudioFromUnit(audio.ConvertIndexToOutputParameter(i))) Then
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Runs the same first two steps, then one embedded audio query. pOutputNo is sent as given,
    ''' without the index conversion used by the all-outputs version.
    ''' </summary>
    Public Function GetAudioBoardSettingFromUnit(ByVal pOutputNo As Integer) As Boolean
        If (Not GetAudioBoardcFromUnit()) Then
            Return False
        End If

        If Not GetOutputLipSyncFromUnit() Then
            Return False
        End If

        If (Not GetEmbeddedAudioFromUnit(pOutputNo)) Then
            Return False
        End If

        Return True
    End Function
    Public Function GetAudioBoardcFromUnit() As Boolean
        Const vMsg As String = "@GSS,2"
        ' InStr's Integer result counts as True when nonzero. When the reply lacks the command,
        ' the function ends without a Return and gives the default False. The two helpers below
        ' work the same way.
        If (InStr(mSendMessage(vMsg, True, 3000), vMsg)) Then
            Return True
        End If
    End Function
    Private Function GetOutputLipSyncFromUnit() As Boolean
        Const vMsg As String = "@GLO"
        If (InStr(mSendMessage(vMsg, True, 3000), vMsg)) Then
            Return True
        End If
    End Function
    Private Function GetEmbeddedAudioFromUnit(ByVal pOutputNo As Integer) As Boolean
        Dim vMsg As String = "@GAS," & pOutputNo
        If (InStr(mSendMessage(vMsg, True, 3000), vMsg)) Then
            Return True
        End If
    End Function

    Public Sub mfrmLedViewShow()
        Try
            If stfrmLedView Then
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Public Sub mfrmLedViewClose()
        Try
            stfrmLedView = gfrmLedView
            If gfrmLedView Then
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Puts pValue into a NumericUpDown. An out-of-range value first moves the control to the
    ''' nearer bound; the final assignment then throws, the exception is logged with the control
    ''' name, and the control stays at that bound. For example, Minimum 0 with pValue -5 leaves the
    ''' control at 0.
    ''' </summary>
    Public Sub mSetValue(ByRef pnumValue As NumericUpDown, ByVal pValue As Double)
        Try
            If (pnumValue.Minimum > pValue) Then
                pnumValue.Value = pnumValue.Minimum
            End If

            If (pnumValue.Maximum < pValue) Then
                pnumValue.Value = pnumValue.Maximum
            End If
            pnumValue.Value = pValue
        Catch ex As Exception
            Console.WriteLine("mSetValue Error = " & ex.Message & " pnumValue.Name=" & pnumValue.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether any output board is a scan converter, using the rule for the unit's series.
    ''' </summary>
    Public Function ScanBoadFlag() As Boolean
        If (IsDALSAVEL2Series()) Then
            Return ScanBoadFlagInDALSAVEL2Series()
        Else
            Return ScanBoadFlagInNormal()
        End If
    End Function
    Public Function ScanBoadFlagInNormal() As Boolean
        Try
            ' The result is set to True before the loop, so an early Exit Function returns True;
            ' only a full pass with no match reaches False. An exception inside the loop also
            ' leaves the result True.
            ScanBoadFlagInNormal = True
            Dim i As Double '出力カード 0から始まる
            ' One entry is checked per group of four outputs, so 16 outputs check boards 0 to 3.
            ' The Double loop variable is converted when used as an index.
            For i = 0 To (gOutputChannelMax / 4) - 1
                ' Any type code of 4 or above counts here, including 106 and 107.
                If gStatus.OutWearing(i) >= 4 Then
                    Exit Function
                End If
            Next i
            ScanBoadFlagInNormal = False
        Catch ex As Exception
            Console.Write("ScanBoadFlag_Error!" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' For DALSAVEL2 series, only type codes 4, 5, 104, 105 and 106 count as scan converter boards. Code
    ''' 107 does not.
    ''' </summary>
    Public Function ScanBoadFlagInDALSAVEL2Series() As Boolean
        Try
            ' Uses the same early-exit pattern as ScanBoadFlagInNormal, but with an exact list of
            ' codes instead of a threshold.
            ScanBoadFlagInDALSAVEL2Series = True
            Dim i As Double '出力カード 0から始まる
            For i = 0 To (gOutputChannelMax / 4) - 1
                If (gStatus.OutWearing(i) = 4 Or _
                            gStatus.OutWearing(i) = 5 Or _
                            gStatus.OutWearing(i) = 104 Or _
                            gStatus.OutWearing(i) = 105 Or _
                            gStatus.OutWearing(i) = 106) Then
                    Exit Function
                End If
            Next i
            ScanBoadFlagInDALSAVEL2Series = False
        Catch ex As Exception
            Console.Write("ScanBoadFlag_Error!" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' outputChannel is 1-based, and the board index is (outputChannel-1)\4. Channels 1 to 4 map to
    ''' board 0, and channel 6 maps to board 1.
    ''' </summary>
    Public Function IsScanConverterBoardChannel(ByVal outputChannel As Integer) As Boolean
        If (IsDALSAVEL2Series()) Then
            Return IsScanConverterBoardChannelInDALSAVEL2Series(outputChannel)
        Else
            Return IsScanConverterBoardChannelInNormal(outputChannel)
        End If
    End Function
    Public Function IsScanConverterBoardChannelInNormal(ByVal outputChannel As Integer) As Boolean
        Dim vChannel As Integer = outputChannel - 1
        Return gStatus.OutWearing(vChannel \ 4) >= 4
    End Function
    Public Function IsScanConverterBoardChannelInDALSAVEL2Series(ByVal outputChannel As Integer) As Boolean
        Dim vChannel As Integer = outputChannel - 1
        Return (gStatus.OutWearing(vChannel \ 4) = 4 Or _
                    gStatus.OutWearing(vChannel \ 4) = 5 Or _
                    gStatus.OutWearing(vChannel \ 4) = 104 Or _
                    gStatus.OutWearing(vChannel \ 4) = 105 Or _
                    gStatus.OutWearing(vChannel \ 4) = 106)
    End Function
    ''' <summary>
    ''' Type code 106 also counts as a scan converter in DALSAVEL2 series, so a multi board channel
    ''' answers True to both checks.
    ''' </summary>
    Public Function IsMultiBoardChannel(ByVal outputChannel As Integer) As Boolean
        Dim vChannel As Integer = outputChannel - 1
        Return (gStatus.OutWearing(vChannel \ 4) = 106)
    End Function
    ''' <summary>
    ''' Code 107 is not in the IsDALSAVEL2Series scan converter list, but it passes the &gt;= 4 test
    ''' in IsScanConverterBoardChannelInNormal.
    ''' </summary>
    Public Function Is12GSDIBoardChannel(ByVal outputChannel As Integer) As Boolean
        Dim vChannel As Integer = outputChannel - 1
        Return (gStatus.OutWearing(vChannel \ 4) = 107)
    End Function

    ''' <summary>
    ''' Input timing edit takes priority over output timing edit. When neither task flag is set, the
    ''' message goes to the main panel strip.
    ''' </summary>
    Public Sub ToolStripStatusSelect()
        Try
            If (Not gTaskFlag(TASK_INPUTTIMING_EDIT)) Then
                If Not gTaskFlag(TASK_OUTPUTTIMING_EDIT) Then
                    ToolStripMainPanel()
                Else
                    ToolStripOutputTimingEdit()
                End If
            Else
                ToolStripInputTimingEdit()
            End If
        Catch ex As Exception
            Console.Write("ToolStripStatusSelect_Error!" & ex.Message)
        End Try
    End Sub
    Public Sub ToolStripMainPanel()
        ' The shown main window, also from a worker thread, where frmMainPanel names another instance.
        Dim lForm As frmMainPanel = If(TryCast(My.Application.ApplicationContext.MainForm, frmMainPanel), frmMainPanel)
        ' Invoke re-runs this method on the UI thread and waits for it. Exit Sub keeps the calling
        ' thread from touching the controls itself.
        If lForm.InvokeRequired Then
            lForm.Invoke(New MethodInvoker(AddressOf ToolStripMainPanel))
            Exit Sub
        End If
        ' Each of these status writers shows STR003 in red. Refresh repaints at once instead of
        ' waiting for the message loop.
        If lForm.ToolStripStatusLabel1.ForeColor <> Color.Red Then
            lForm.ToolStripStatusLabel1.ForeColor = Color.Red
        End If
        lForm.ToolStripStatusLabel1.Text = My.Resources.STR003
        lForm.StatusStrip1.Refresh()
    End Sub
    Public Sub ToolStripInputTimingEdit()
        ' Uses the default form instance without marshaling, so it must run on the UI thread to
        ' reach the shown form.
        If frmVideoInputTimingEdit.InputTimingStrip.ForeColor <> Color.Red Then
            frmVideoInputTimingEdit.InputTimingStrip.ForeColor = Color.Red
        End If
        frmVideoInputTimingEdit.InputTimingStrip.Text = My.Resources.STR003
        frmVideoInputTimingEdit.InputTimingStrip.Refresh()
    End Sub
    Public Sub ToolStripOutputTimingEdit()
        If frmVideoOutputTimingEdit.OutputTimingStrip.ForeColor <> Color.Red Then
            frmVideoOutputTimingEdit.OutputTimingStrip.ForeColor = Color.Red
        End If
        frmVideoOutputTimingEdit.OutputTimingStrip.Text = My.Resources.STR003
        frmVideoOutputTimingEdit.OutputTimingStrip.Refresh()
    End Sub
    ''' <summary>
    ''' Writes the same red STR003 message to frmStatus.lblStatus, the label mLoadStatus uses when
    ''' pMode is True.
    ''' </summary>
    Public Sub ToolStripStatus()
        If frmStatus.lblStatus.ForeColor <> Color.Red Then
            frmStatus.lblStatus.ForeColor = Color.Red
        End If
        frmStatus.lblStatus.Text = My.Resources.STR003
        frmStatus.lblStatus.Refresh()
    End Sub


    ''' <summary>
    ''' Checks a candidate input timing value for 0-based input Pch. The control's name picks
    ''' whether Param replaces the H size, V size, H position or V position. The other values come
    ''' from gInputTiming, with positions divided by 10. Only the horizontal size is tested, and any
    ''' exception returns False.
    ''' </summary>
    Function ParamLimitInput(ByVal Controll As Object, ByVal Pch As Integer, ByVal Param As Double) As Boolean
        ParamLimitInput = False
        Dim vPch As Integer = Pch + 1
        Dim vInSize_H As Double = gInputTiming(Pch).H_SIZE
        Dim vInSize_V As Double = gInputTiming(Pch).V_SIZE
        Dim vInPos_H As Double = gInputTiming(Pch).H_POS / 10
        Dim vInPos_V As Double = gInputTiming(Pch).V_POS / 10
        Dim wkOutPch() As Integer

        Dim OutPort As Integer

        Dim wkInMinSize() As Integer
        Try

            Select Case Controll.Name
                Case "NumHSize"
                    vInSize_H = Param
                Case "NumVSize"
                    vInSize_V = Param
                Case "numHPosition"
                    vInPos_H = Param
                Case "NumVPosition"
                    vInPos_V = Param
            End Select

            ' Collects the 0-based indexes of outputs in memory 0 whose video source is this
            ' input. vPch is the 1-based input number those entries store.
            ReDim wkOutPch(gMemory(0).Output.Length)
            OutPort = 0
            For i As Integer = 0 To gMemory(0).Output.Length - 1
                If gMemory(0).Output(i).Video = vPch Then
                    wkOutPch(OutPort) = i
                    OutPort += 1
                End If
            Next i

            wkInMinSize = GetInputSize(Pch)

            ' A zero H size skips the test. Otherwise GetInputSize(Pch)(0) minus the size must
            ' fall between 150 and 4095. With 1920, a size of 1000 leaves 920 and passes, while
            ' 1800 leaves 120 and fails.
            If vInSize_H <> 0 Then
                If wkInMinSize(0) - vInSize_H < 150 Or _
                        wkInMinSize(0) - vInSize_H > 4095 Then
                    Exit Function
                End If
            End If

            ParamLimitInput = True
        Catch ex As Exception
            Console.Write(" ParameterLimit_Error!:" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks a candidate output timing value for output Pch. Sizes come from the zoom in
    ''' thousandths times the resolution, so H_Zoom 500 at width 1920 gives 960. Positions are
    ''' divided by 10.
    ''' </summary>
    Function ParamLimitOutput(ByVal Controll As Object, ByVal Pch As Integer, ByVal Param As Double) As Boolean
        ParamLimitOutput = False

        Dim outResolution_HV() As Integer
        Dim vOutSize_H As Double
        Dim vOutSize_V As Double
        Dim vOutPos_H As Double
        Dim vOutPos_V As Double


        outResolution_HV = Resolution_H_V(gOutputTiming(Pch).Resolution)
        vOutSize_H = gOutputTiming(Pch).H_Zoom / 1000 * outResolution_HV(0)
        vOutSize_V = gOutputTiming(Pch).V_Zoom / 1000 * outResolution_HV(1)
        vOutPos_H = gOutputTiming(Pch).H_Pos / 10
        vOutPos_V = gOutputTiming(Pch).V_Pos / 10


        ' Name is read late-bound outside the Try, so an exception there reaches the caller. The
        ' only rejection is resolution 17 on an output whose board code is 6; every other case
        ' returns True.
        Select Case Controll.Name
            Case "cmbResolution"

                Dim Res As Integer = Param
                ' Pch \ 4 maps the 0-based output to its board, so output 5 is on board 1.
                If (gStatus.OutWearing(Pch \ 4) = 6 AndAlso Res = 17) Then
                    Exit Function
                End If
                outResolution_HV = Resolution_H_V(Res)
                vOutSize_H = gOutputTiming(Pch).H_Zoom / 1000 * outResolution_HV(0)
                vOutSize_V = gOutputTiming(Pch).V_Zoom / 1000 * outResolution_HV(1)

            Case "NumSizeH"
                ' The size controls hold a percentage: 50 at width 1920 gives 960.
                vOutSize_H = Param / 100 * outResolution_HV(0) '最大はH4096
            Case "NumSizeV"
                vOutSize_V = Param / 100 * outResolution_HV(1) '最大はV4096
            Case "NumPositionH"
                vOutPos_H = Param
            Case "NumPositionV"
                vOutPos_V = Param
        End Select
        Try

            ParamLimitOutput = True
        Catch ex As Exception
            Console.Write(" ParameterLimit_Error!:" & ex.Message)
        End Try
    End Function


End Module

' Main panel window for a unit reached through a COM port. On load it fills a 64-slot button
' table, allocates the shared memory and port structures, and reads settings. It may show the
' connection dialog, then, outside demo mode, opens the port and runs OpenInitCommand, which
' queries the unit and builds the display. DisplayMe drives what is shown through
' DisplayMemoryName, DisplaySwitchingMode and DisplayChannelSelect; the last redraws routing only
' when gMemory(0) differs from the stMemory snapshot, unless forced. Handlers share module-level
' flags (LoadFlag, gBusyFlag, gSendFlag, gTimeOutFlag), and memory dialogs close the port while
' open and reopen it afterwards.
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Property NumberOfRow As Integer = 16

    ''' <summary>
    ''' DisplayMe subscribes this form to the adapter and then calls Adapt on it.
    ''' </summary>
    Private Property ControlDisplayAdapter As New ControlDisplayAdapter

    Private Property LoadMemory As LoadMemory = LoadMemory.PresetMemory

    <Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Stays False when an exception is thrown before it is assigned, so the key is then
        ' reported as unhandled.
        Dim ret As Boolean
        Dim ac As Control = Me.ActiveControl
        Try
            ' フォーカスがコントロール上にある時
            If ac IsNot Nothing Then
                ' デバッグ用
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ac.Name)
                ' ボタンならばなにもしない
                If ac.GetType() Is GetType(Button) Then
                    ' The test compares exact types, so only a plain Button, not a subclass, takes
                    ' this early path and keeps the standard Enter handling instead of moving
                    ' focus.
                    ret = MyBase.ProcessDialogKey(keyData)
                    Return ret
                End If
            Else
                ' デバッグ用
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Example: keyData = Enter Or Shift has key code Enter and no Ctrl or Alt bits, so
            ' ProcessTabKey(False) moves focus to the previous control. Ctrl+Enter or Alt+Enter
            ' fails the test and goes to the base class.
            If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = 0) Then
                ' CtrlもしくはAltキーが押されていない場合
                'Tabキーの動作をする
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' True tells the framework the key was consumed, so the focused control never sees
                ' this Enter.
                ret = True
            Else
                'フォーカスを持っているコントロールに処理を任せる
                ret = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Selects all text in the second child control of the active control, cast to TextBox. It acts
    ''' only when LoadFlag is 2. A control with fewer than two children, or a non-TextBox child,
    ''' throws, and the Catch ignores it.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub DisplaySwitchingMode()
        ' Model type 0 lets the user see the mode on a colored label. Types 1 and 2 fix
        ' gSwitchingMode to 1 or 2 and hide the label. Any other gModelType changes nothing.
        Select Case gModelType
            Case 0
                lblSwitchingMode.Visible = True

                Select Case gSwitchingMode
                    Case 0
                        lblSwitchingMode.BackColor = Color.Orange
                        lblSwitchingMode.Text = "V&A"
                    Case 1
                        lblSwitchingMode.BackColor = Color.LightGreen
                        lblSwitchingMode.Text = "Video"
                    Case 2
                        ' Alpha 100 makes this red partly transparent over the label's parent.
                        lblSwitchingMode.BackColor = Color.FromArgb(100, 255, 0, 0) ' Color.LightPink
                        lblSwitchingMode.Text = "Audio"
                End Select

            Case 1
                gSwitchingMode = 1
                lblSwitchingMode.Visible = False
            Case 2
                gSwitchingMode = 2
                lblSwitchingMode.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Redraws routing only when needed. pMust = True forces a redraw. Otherwise it returns early
    ''' unless some output's Video or Audio in gMemory(0) differs from the stMemory snapshot. It
    ''' does nothing until LoadFlag is 2.
    ''' </summary>
    Public Sub DisplayChannelSelect(ByVal pMust As Boolean)
        Dim fSave As Boolean
        Dim lBusy As Boolean
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Try
            fSave = False
            For i As Integer = 0 To gOutputChannelMax - 1
                ' The first mismatching output is enough. Example: if output 3 has Video 5 in
                ' gMemory(0) and 4 in stMemory, fSave becomes True and the scan stops.
                If (gMemory(0).Output(i).Video <> stMemory.Output(i).Video) Or (gMemory(0).Output(i).Audio <> stMemory.Output(i).Audio) Then
                    fSave = True
                    Exit For
                End If
            Next
            If Not pMust Then
                If Not fSave Then
                    Exit Sub
                End If
            End If
            Dim Count As Integer = 0
            ' A bounded poll: after 4096 passes with gBusyFlag still set, drawing goes ahead
            ' anyway.
            Do
                If gBusyFlag = False Then
                    Exit Do
                End If
                Count = Count + 1
                If Count > 4096 Then
                    Exit Do
                End If
            Loop
            ' The caller's busy state is kept and restored at the end, so a flag that was already
            ' set stays set after this call.
            lBusy = gBusyFlag
            gBusyFlag = True
            DisplayChannel()
            If gfrmLedView Then
                frmLEDView.DisplayChannelSelect(True)
            End If
            ' Copying the drawn values into stMemory makes the next non-forced call return early
            ' until gMemory(0) changes again. The Load handler seeds stMemory with -1, so the
            ' first comparison always finds a difference.
            For i As Integer = 0 To gOutputChannelMax - 1
                stMemory.Output(i).Video = gMemory(0).Output(i).Video
                stMemory.Output(i).Audio = gMemory(0).Output(i).Audio
            Next
            gBusyFlag = lBusy
            Refresh()
            ' Pending window messages are processed so the refreshed routing shows before control
            ' returns.
            Application.DoEvents()
        Catch ex As Exception
            Console.WriteLine("DisplayChannelSelect Error = " & ex.Message)
            gBusyFlag = lBusy
        End Try
    End Sub

    ''' <summary>
    ''' pNo is the one-based memory number. Both caption lines are looked up from it, and the button
    ''' keeps a reference back to this panel.
    ''' </summary>
    Private Sub SetVisibleMemory(ByVal pNo As Integer, ByVal pButton As UserButtonEx, ByVal pVisible As Boolean)
        Try
            pButton.pLabel = pNo
            pButton.pString1 = GetUserButtonNameUpper(pNo)
            pButton.pString2 = GetUserButtonNameLower(pNo)
            pButton.pMainPanel = Me
            pButton.Visible = pVisible
            pButton.Refresh()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Indices 0 to 63 give 64 slots. The Load handler fills slot k with UserBtn(k+1).
    ''' </summary>
    Dim stUserButton(63) As UserButtonEx

    ''' <summary>
    ''' Hides every button, then packs the displayable memories into consecutive buttons. Example:
    ''' if only memories at indices 0 and 2 are displayable, buttons 0 and 1 get labels 1 and 3, and
    ''' the rest stay hidden.
    ''' </summary>
    Public Sub DisplayMemoryName()
        Dim i As Integer
        Dim n As Integer
        Try
            For i = 0 To stUserButton.Count - 1
                stUserButton(i).Visible = False
            Next
            n = 0
            For i = 0 To gPresetMemoryMax - 1
                If GetUserButtonDisplay(i) = True Then
                    SetVisibleMemory(i + 1, stUserButton(n), GetUserButtonDisplay(i))
                    n = n + 1
                End If
            Next
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub frmMainPanel_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Flags are cleared before the settings are saved and the port is closed, so handlers
            ' gated on LoadFlag or gTaskFlag(TASK_MAINPANEL) stop acting during teardown.
            LoadFlag = 0
            gBusyFlag = False
            gTaskFlag(TASK_MAINPANEL) = False
            mSaveMe()
            mClose()
            ' When common settings are on, a copy is also written to the shared folder, after the
            ' per-user save.
            If stCommonSettingFlag Then
                mSaveFileMe(stCommonAppDataFolder)
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Public Sub DisplayMe()
        Try
            Me.Text = stName(0)
            ' The two branches set different wording and visibility for the same menu items. Only
            ' the first branch sets the load-memory button text.
            If IsDALSAVEL2Series() Then
                grpSwitchingMode.Visible = False
                ' DALSAVEL2 units use crosspoint memory wording, and the memory toggle button depends
                ' on stCheck(DISPLAY_LOAD_PRESETMEMORY) or stCheck(DISPLAY_LOAD_ALLSETTINGS).
                btnToggleMemory.Visible = stCheck(DISPLAY_LOAD_PRESETMEMORY) Or stCheck(DISPLAY_LOAD_ALLSETTINGS)
                ToolStripMenuSave.Text = My.Resources.SaveOfCrossPointMemory
                ToolStripTSavePresetMemory.Text = My.Resources.SaveOfCrossPointMemory
                ToolStripMenuEdit.Text = My.Resources.EditCrossPointMemory
                ToolStripTEditPresetMemory.ToolTipText = My.Resources.EditCrossPointMemory
                SetLoadMemoryButtonText()
            Else
                grpSwitchingMode.Visible = stCheck(DISPLAY_SWITCHING_MODE)
                btnToggleMemory.Visible = False
                ToolStripMenuSave.Text = My.Resources.SaveOfPresetMemory
                ToolStripTSavePresetMemory.Text = My.Resources.SaveOfPresetMemoryFull
                ToolStripMenuEdit.Text = My.Resources.Edit
                ToolStripTEditPresetMemory.ToolTipText = My.Resources.EditPresetMemory
            End If
            ' The LED group follows the DISPLAY_LED check.
            grpAll.Visible = stCheck(DISPLAY_LED)
            DisplayMemoryName()
            DisplayMenuBar()
            DisplaySwitchingMode()
            ' Forced, so the routing is drawn even if it matches the last snapshot.
            DisplayChannelSelect(True)
            ' Subscribe and Adapt run on every DisplayMe call, not only on the first.
            ControlDisplayAdapter.Subscribe(Me)
            ControlDisplayAdapter.Adapt()
            ' The labels follow whatever the numeric selectors currently hold.
            SetLabelIn(numIN1.Value)
            SetLabelOut(numOUT1.Value)

            VisibleChangeToLoadPresetMemoryControls()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the unit to load memory pNo, then reads the routing back. It does nothing in demo mode,
    ''' after a connection timeout, or while FrontPowerKey is 0.
    ''' </summary>
    Public Sub SendMemoryLoad(pNo As Integer)
        Try
            If stDemoFlag Then Exit Sub
            If gTimeOutFlag Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            Dim i As Integer = 0
            ' Two bounded polls, first on gSendFlag and then on gBusyFlag, each giving up after
            ' 32765 passes and continuing regardless.
            Do
                If gSendFlag = False Then
                    Exit Do
                End If
                i = i + 1
                If i > 32765 Then Exit Do
            Loop
            i = 0
            Do
                If gBusyFlag = False Then
                    Exit Do
                End If
                i = i + 1
                If i > 32765 Then Exit Do
            Loop
            ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 65535)
            ' The form stays disabled while the unit is loading the memory. Each exit below, and
            ' the Catch, enables it again.
            Me.Enabled = False
            ' The command is the load-memory format followed by a comma and the number; for memory
            ' 5 it ends in ",5".
            Dim str As String = GetLoadMemoryFormat() & "," & pNo
            Dim ans As String
            ' A reply is taken as accepted only if it contains the exact command text. On failure
            ' the status is cleared, the form is enabled again and the LED view is shown.
            ans = mSendMessage(str, True, stRPMTimeOutTime)
            If InStr(ans, str) = 0 Then
                ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
                Me.Enabled = True
                mfrmLedViewShow()
                Exit Sub
            End If
            ' DALSAVEL-64 machines get mTime(2) before the routing is read back; other machines get
            ' mTime(0.5).
            If InStr(stGIVMachineName, "DALSAVEL-64") Then
                mTime(2)
            Else
                mTime(0.5)
            End If
            ' After a memory load, the routing is read back with @GSW on DALSAVEL2 units or @GVA
            ' otherwise, so the display matches the unit.
            str = IIf(IsDALSAVEL2Series, "@GSW", "@GVA")
            ' The read-back allows 10000 for the reply, a fixed value, while the load itself uses
            ' stRPMTimeOutTime.
            ans = mSendMessage(str, True, 10000)
            If InStr(ans, str) = 0 Then
                ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
                Me.Enabled = True
                mfrmLedViewShow()
                Exit Sub
            End If
            ' On success the form is enabled again, but mfrmLedViewShow is not called here.
            ToolStripStatusMsg(Color.Blue, My.Resources.STR000, 0)
            Me.Enabled = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs the startup queries and builds the display. It returns True only when every query
    ''' echoes its command. Any failed echo calls mClose and returns False via EXIT_SUB. An
    ''' exception also leaves it False, without closing the port.
    ''' </summary>
    Private Function OpenInitCommand() As Boolean
        OpenInitCommand = False
        Try
            If InStr(mSendMessage("@GIV", True, 3000), "@GIV") = 0 Then
                mClose()
                GoTo EXIT_SUB
            End If
            ' InStr matches substrings, so "DALSAVEL-S16" also matches "DALSAVEL-S16U", and so on. Listed
            ' models skip @GDS and are treated as powered on.
            If InStr(stGIVMachineName, "DALSAVEL-16") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-12UHD") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-32UHD") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-08") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S16") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S16U") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S32") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S32U") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S08") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S64") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S08U") = 0 And
           InStr(stGIVMachineName, "DALSAVEL-S64U") = 0 Then
                ' Models outside the list must answer the @GDS query before any status is
                ' requested.
                If InStr(mSendMessage("@GDS", True, 3000), "@GDS") = 0 Then
                    mClose()
                    GoTo EXIT_SUB
                End If
            Else
                gStatus.FrontPowerKey = 1
            End If
            ' With the power key at 0, the status and routing queries are skipped and only the
            ' power-off message is posted, but the channels and display are still built.
            If gStatus.FrontPowerKey <> 0 Then
                If InStr(mSendMessage("@GSS,0", True, 3000), "@GSS,0") = 0 Then
                    mClose()
                    GoTo EXIT_SUB
                End If
                If InStr(mSendMessage("@GSS,1", True, 3000), "@GSS,1") = 0 Then
                    mClose()
                    GoTo EXIT_SUB
                End If
                ' A third status query is sent only when IsAudioBoardFarmVersion is set.
                If IsAudioBoardFarmVersion Then
                    If InStr(mSendMessage("@GSS,2", True, 3000), "@GSS,2") = 0 Then
                        mClose()
                        GoTo EXIT_SUB
                    End If
                End If
                mToolStripStatusMsg(Color.Blue, My.Resources.STR000)
                ' The routing query differs by series, matching the read-back in SendMemoryLoad.
                Dim strCommand As Object = IIf(IsDALSAVEL2Series, "@GSW", "@GVA")
                If InStr(mSendMessage(strCommand, True, 3000), strCommand) = 0 Then
                    mClose()
                    GoTo EXIT_SUB
                End If
            Else
                mToolStripStatusMsg(Color.Blue, My.Resources.STR_POWEROFF)
            End If
            LoadChannel()
            DisplayMenuBar()
            DisplayMe()
            DisplaySwitchingMode()
            stTimeOutCount = 0

            DisplayChannelSelect(True)

            ' The selector limits are set again here, using the channel counts in effect after
            ' LoadChannel.
            numIN1.Maximum = gInputChannelMax
            numOUT1.Maximum = gOutputChannelMax
            SetLabelIn(numIN1.Value)
            SetLabelOut(numOUT1.Value)
            OpenInitCommand = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
' Both the GoTo failure paths and the normal path end here, each returning the value assigned so
' far.
EXIT_SUB:
        Exit Function
    End Function

    Private Sub frmMainPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The starting width and left positions are kept for later layout work.
            stWidth = Width
            stLeft = grdChannel.Left
            stgrpChLeft = grpChannel.Left
            gfrmLedViewTop = -9999
            gfrmLedViewLeft = -9999
            gfrmLedViewWidth = -9999
            gfrmLedViewHeight = -9999
            gfrmLedViewWindowState = -9999
            ' The table must be filled before DisplayMemoryName runs, because that method walks
            ' all 64 slots.
            stUserButton(0) = UserBtn1
            stUserButton(1) = UserBtn2
            stUserButton(2) = UserBtn3
            stUserButton(3) = UserBtn4
            stUserButton(4) = UserBtn5
            stUserButton(5) = UserBtn6
            stUserButton(6) = UserBtn7
            stUserButton(7) = UserBtn8
            stUserButton(8) = UserBtn9
            stUserButton(9) = UserBtn10
            stUserButton(10) = UserBtn11
            stUserButton(11) = UserBtn12
            stUserButton(12) = UserBtn13
            stUserButton(13) = UserBtn14
            stUserButton(14) = UserBtn15
            stUserButton(15) = UserBtn16
            stUserButton(16) = UserBtn17
            stUserButton(17) = UserBtn18
            stUserButton(18) = UserBtn19
            stUserButton(19) = UserBtn20
            stUserButton(20) = UserBtn21
            stUserButton(21) = UserBtn22
            stUserButton(22) = UserBtn23
            stUserButton(23) = UserBtn24
            stUserButton(24) = UserBtn25
            stUserButton(25) = UserBtn26
            stUserButton(26) = UserBtn27
            stUserButton(27) = UserBtn28
            stUserButton(28) = UserBtn29
            stUserButton(29) = UserBtn30
            stUserButton(30) = UserBtn31
            stUserButton(31) = UserBtn32
            stUserButton(32) = UserBtn33
            stUserButton(33) = UserBtn34
            stUserButton(34) = UserBtn35
            stUserButton(35) = UserBtn36
            stUserButton(36) = UserBtn37
            stUserButton(37) = UserBtn38
            stUserButton(38) = UserBtn39
            stUserButton(39) = UserBtn40
            stUserButton(40) = UserBtn41
            stUserButton(41) = UserBtn42
            stUserButton(42) = UserBtn43
            stUserButton(43) = UserBtn44
            stUserButton(44) = UserBtn45
            stUserButton(45) = UserBtn46
            stUserButton(46) = UserBtn47
            stUserButton(47) = UserBtn48
            stUserButton(48) = UserBtn49
            stUserButton(49) = UserBtn50
            stUserButton(50) = UserBtn51
            stUserButton(51) = UserBtn52
            stUserButton(52) = UserBtn53
            stUserButton(53) = UserBtn54
            stUserButton(54) = UserBtn55
            stUserButton(55) = UserBtn56
            stUserButton(56) = UserBtn57
            stUserButton(57) = UserBtn58
            stUserButton(58) = UserBtn59
            stUserButton(59) = UserBtn60
            stUserButton(60) = UserBtn61
            stUserButton(61) = UserBtn62
            stUserButton(62) = UserBtn63
            stUserButton(63) = UserBtn64
            mSetComFormat()
            ' Every memory slot and the shared port, input, output and EDID structures are
            ' allocated before mReadMe reads settings into them.
            For i As Integer = 0 To gMemory.Count - 1
                gMemory(i) = New tagMemory
            Next
            stMemory = New tagMemory
            gPort = New tagPort
            gInput = New tagInput
            gOutput = New tagOutput
            gEDID = New tagEDID
            ' One MultiWindowGroup per four outputs, using integer division. For example,
            ' OUTPUT_MAX = 64 would give 16 groups.
            MultiWindows = Enumerable.Range(1, OUTPUT_MAX \ 4).Select(Function(_dummy_) New MultiWindowGroup()).ToArray()
            mWorkClearData()
            mReadMe()
            ' On first run a default panel name is set, the switching-mode display is turned off,
            ' and the flag is cleared and saved so this happens only once.
            If stInitFlag = True Then
                stName(0) = My.Resources.STR_MAIN_PANEL
                stCheck(DISPLAY_SWITCHING_MODE) = False
                stInitFlag = False
                mSaveMe()
            End If
            ' Settings in a non-empty common folder are loaded over the ones mReadMe read.
            If stCommonSettingFlag Then
                If stCommonAppDataFolder <> "" Then
                    mLoadFileMe(stCommonAppDataFolder)
                End If
            End If
            numIN1.Maximum = gInputChannelMax
            numOUT1.Maximum = gOutputChannelMax

            SetLabelIn(numIN1.Value)
            SetLabelOut(numOUT1.Value)

            ' Demo mode means stConnectFlag is set with port number 0. In that case the connection
            ' dialog is shown, and the flag is computed again afterwards because the dialog can
            ' change both inputs.
            If stConnectFlag And (stComPortNo = 0) Then
                stDemoFlag = True
            Else
                stDemoFlag = False
            End If
            If stDemoFlag Then
                frmConnect.ShowDialog()
                frmConnect.Dispose()
            End If
            If stConnectFlag And (stComPortNo = 0) Then
                stDemoFlag = True
            Else
                stDemoFlag = False
            End If
            If stDemoFlag = False Then
                ' When the port cannot be opened, gTimeOutFlag is set, so SendMemoryLoad and the
                ' memory menus return early.
                If mOpen() Then
                    If Not OpenInitCommand() Then
                        ' If the startup query fails, the handler returns before LoadFlag and
                        ' gTaskFlag(TASK_MAINPANEL) are set.
                        Exit Sub
                    End If
                Else
                    mToolStripStatusMsg(Color.Red, My.Resources.STR003)
                    gTimeOutFlag = True
                End If
            End If
            ' -1 in the snapshot makes the next DisplayChannelSelect see every output as changed.
            For i As Integer = 0 To gOutputChannelMax - 1
                stMemory.Output(i).Video = -1
                stMemory.Output(i).Audio = -1
            Next

            ChangeEnabledToolStripMenuItemFromSetBoradStatus()

            AddHandler Me.btnToggleMemory.Paint, AddressOf btnToggleMemory_Paint

            ' LoadFlag is set to 1 here. Handlers that check for LoadFlag = 2 stay inactive until
            ' it reaches 2.
            LoadFlag = 1
            gTaskFlag(TASK_MAINPANEL) = True

            ' Export is enabled only for units where IsDALSAVEL2Series is true, and the connection
            ' dialog handler repeats this check.
            If IsDALSAVEL2Series() Then
                ExportToolStripMenuItem.Enabled = True
            Else
                ExportToolStripMenuItem.Enabled = False
            End If

            Console.WriteLine(Threading.Thread.CurrentThread.CurrentCulture.Name)
            Console.WriteLine(Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Relayout runs only after loading, only with 64 inputs, and only when the height or the
    ''' load-memory label's vertical position differs from the recorded values.
    ''' </summary>
    Private Sub frmmainPanel_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' メインフォーム幅が変わった時
        If LoadFlag = 2 Then
            If gInputChannelMax = 64 Then
                If RecentHeight <> Me.Height Or RecentLocation <> lblLoadPresetMemory.Location.Y Then
                    grdChannel_Resize()
                End If
            End If
        End If
    End Sub

    Private Sub frmmainPanel_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    ''' <summary>
    ''' Reconnects through the connection dialog. It is ignored while a send is in progress. Outside
    ''' demo mode the port is closed first, and the crosspoint button stays disabled until the
    ''' handler finishes or fails.
    ''' </summary>
    Private Sub 基本設定CToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 基本設定CToolStripMenuItem1.Click

        Try
            If gSendFlag Then Exit Sub
            gTaskFlag(TASK_CONNECT) = True
            If Not stDemoFlag Then
                mClose()
            End If
            btnCrossPoint.Enabled = False
            gTaskFlag(TASK_CONNECT) = False
            ' gSetFlag(TASK_CONNECT) is cleared before the dialog. Only if the dialog sets it are the port
            ' and demo mode re-evaluated.
            gSetFlag(TASK_CONNECT) = False
            frmConnect.ShowDialog()
            frmConnect.Dispose()
            If gSetFlag(TASK_CONNECT) Then
                If stConnectFlag And (stComPortNo = 0) Then
                    stDemoFlag = True
                Else
                    stDemoFlag = False
                End If
                If Not stDemoFlag Then
                    ' A successful open clears gTimeOutFlag and gGIVFlag before the startup
                    ' queries run again.
                    If mOpen() Then
                        mToolStripStatusMsg(Color.Blue, My.Resources.STR000)
                        gTimeOutFlag = False
                        gGIVFlag = False
                        OpenInitCommand()

                        mfrmLedViewShow()
                    Else
                        mToolStripStatusMsg(Color.Red, My.Resources.STR003)
                        gTimeOutFlag = True
                    End If
                    ChangeEnabledToolStripMenuItemFromSetBoradStatus()
                    mfrmLedViewClose()
                    stfrmLedView = False
                    If gfrmLedView Then
                        frmLEDView.Close()
                    End If
                End If
            End If
            ' The resize check is re-run because the reconnect may have changed the channel count.
            frmmainPanel_Resize(sender, e)
            If IsDALSAVEL2Series() Then
                ExportToolStripMenuItem.Enabled = True
            Else
                ExportToolStripMenuItem.Enabled = False
            End If
            btnCrossPoint.Enabled = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            btnCrossPoint.Enabled = True
        End Try
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
        Try
            Me.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves memory names through a dialog. It returns early if the power key is 0, after a
    ''' timeout, or during a send. Outside demo mode the names are first read from the unit, and the
    ''' action is abandoned if that fails. The port and LED view stay closed while the dialog is
    ''' open.
    ''' </summary>
    Private Sub メモリセーブToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuSave.Click
        Try
            If gStatus.FrontPowerKey = 0 Then
                Exit Sub
            End If
            If gTimeOutFlag Then Exit Sub
            If gSendFlag Then Exit Sub
            If Not stDemoFlag Then
                If Not LoadPresetMemoryName() Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If
            With frmSavePresetMemoryName
                .ShowDialog()
                .Dispose()
            End With
            ' Buttons are rebuilt from the names the dialog may have changed. If the port cannot
            ' be reopened, the handler returns without showing the LED view.
            DisplayMemoryName()
            If Not stDemoFlag Then
                If Not mOpen() Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same port handling as the save handler, but without reading the names from the unit first.
    ''' </summary>
    Private Sub メモリ編集ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuEdit.Click
        Try
            If gStatus.FrontPowerKey = 0 Then
                Exit Sub
            End If
            If gTimeOutFlag Then Exit Sub
            If gSendFlag Then Exit Sub
            If Not stDemoFlag Then
                mClose()
                mfrmLedViewClose()
            End If
            With frmPresetMemoryList
                .ShowDialog()
                .Dispose()
            End With
            DisplayMemoryName()
            If Not stDemoFlag Then
                If Not mOpen() Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

End Class

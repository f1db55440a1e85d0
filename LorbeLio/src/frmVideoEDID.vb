' Shows one grid row per input channel with its EDID, external output, deep color, audio, frame
' rate and audio-format settings, read from the shared gEDID and gStatus globals, and lets the
' user edit, copy, paste, clear and send those settings to the device. DisplayMe rebuilds the
' whole grid from those globals through the Set* text functions. Paste and Delete change a port in
' gEDID and then call SaveMe, which sends that port's settings as a chain of @ commands and counts
' a reply that echoes the command as success. Edit hands the channel to frmVideoEDIDEdit and
' redraws only if gSetFlag says it saved. Inputs are grouped four to a board, and
' gStatus.InWearing of the board index decides whether a row shows values or "---" and which
' buttons are enabled.
Imports System.Security.Permissions
Imports BRIVIRIO.Binding

Public Class frmVideoEDID
    ''' <summary>
    ''' Zero-based grid row marked by Copy as the paste source, or -1 when no row is marked. Paste,
    ''' Escape and the button-state helpers all test it against -1.
    ''' </summary>
    Private stCopyRow As Integer
    ''' <summary>
    ''' Fore color written back to the marked row's cells when the copy mark is cancelled in
    ''' btnEscape_Click.
    ''' </summary>
    Private stColor As System.Drawing.Color
    Private stClentRow As Integer
    ''' <summary>
    ''' Set to 0 while Load builds the grid and to 2 once the form is ready. Handlers that act only
    ''' when it equals 2 ignore the selection and value events raised during the first DisplayMe.
    ''' </summary>
    Private LoadFlag As Integer
    Private stOutCh(63) As Integer
    Private stOutChCount As Integer

    Private Property ControlDisplayAdapter As New ControlDisplayAdapter

    ''' <summary>
    ''' Pairs the grid text with the EDID code for IsDALSAVEL2Series devices. SetEdidData looks the
    ''' text up by code, so the list must be built, as DisplayMe does first, before any row is
    ''' formatted.
    ''' </summary>
    Private DisplayAndValuePairEDIDDataList As List(Of KeyValuePair(Of String, Integer))

    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Dim _ctrl As Control = ActiveControl

        Try
            If _ctrl IsNot Nothing Then
                '右辺はブレークポイント用
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", _ctrl.Name)
                ' The exact-type test matches only a plain Button. A control of a derived type
                ' falls through to the Enter-as-Tab handling.
                If _ctrl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If


            ' Enter with no Ctrl or Alt moves focus. The argument is True for forward, so
            ' Shift+Enter moves backward through the tab order.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                '上記のように Return でなく Enter と判定すること！
                '詳しくは http://msdn.microsoft.com/ja-jp/library/ms171548 を確認してください。
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True

            Else
                Return MyBase.ProcessDialogKey(keyData)

            End If
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' pNo is one-based. The board index is (pNo - 1) \ 4, so pNo 6 gives index 5 and board 1.
    ''' Commands are sent in a fixed order. The first reply that does not contain the sent text
    ''' closes the link and returns False, which leaves any later settings unsent. A board whose
    ''' status is 4 sends nothing, yet still returns True after mClose.
    ''' </summary>
    Private Function SaveMe(ByVal pNo As Integer) As Boolean

        SaveMe = False

        If mOpen() = True Then
            Dim stR As String
            If gStatus.InWearing((pNo - 1) \ 4) <> 4 Then   'Iff 入力boardが未搭載でない
                ' DALSAVEL2 devices take the EDID with @SVF and get @SHZ for frame rate at the end.
                ' Other models use @SED and get no frame-rate command.
                If IsDALSAVEL2Series Then
                    stR = "@SVF," & pNo & "," & gEDID.EDIDPort(pNo - 1).EdidData
                    ' Success means the reply returned by mSendMessage contains the whole command
                    ' string. InStr returns 0 when it does not, and that is taken as failure.
                    If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                        mClose()
                        Exit Function
                    End If
                Else
                    stR = "@SED," & pNo & "," & gEDID.EDIDPort(pNo - 1).EdidData
                    If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                        mClose()
                        Exit Function
                    End If
                End If

                ' The External, DeepColor and AudioChannel values go out as the raw numbers stored
                ' in gEDID, not as the text shown in the grid.
                stR = "@SEC," & pNo & "," & gEDID.EDIDPort(pNo - 1).External
                If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                    mClose()
                    Exit Function
                End If

                stR = "@SDI," & pNo & "," & gEDID.EDIDPort(pNo - 1).DeepColor
                If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                    mClose()
                    Exit Function
                End If

                stR = "@SSP," & pNo & "," & gEDID.EDIDPort(pNo - 1).AudioChannel
                If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                    mClose()
                    Exit Function
                End If

                ' Each audio format is sent as an index and value pair, 0 to 6, in the same order
                ' as the seven frequency columns of the grid. A port with LinearPCM 3 and AC3 0
                ' would start "@SAF,<pNo>,0,3,1,0,".
                stR = "@SAF," & pNo & "," & _
                            "0," & gEDID.EDIDPort(pNo - 1).LinearPCM & "," & _
                            "1," & gEDID.EDIDPort(pNo - 1).AC3 & "," & _
                            "2," & gEDID.EDIDPort(pNo - 1).AAC & "," & _
                            "3," & gEDID.EDIDPort(pNo - 1).Dolby & "," & _
                            "4," & gEDID.EDIDPort(pNo - 1).DTS & "," & _
                            "5," & gEDID.EDIDPort(pNo - 1).DTS_HD & "," & _
                            "6," & gEDID.EDIDPort(pNo - 1).DolbyTrueHD
                If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                    mClose()
                    Exit Function
                End If

                If IsDALSAVEL2Series Then
                    stR = "@SHZ," & pNo & "," & gEDID.EDIDPort(pNo - 1).FrameRate
                    If InStr(mSendMessage(stR, True, 3000), stR) = 0 Then
                        mClose()
                        Exit Function
                    End If
                End If
            End If

            mClose()

            SaveMe = True
        End If

    End Function

    ''' <summary>
    ''' pNo is the zero-based row. The tests run in order: board status 3 or 6 with code 24 shows
    ''' "---" on every model, even a UHD one. After that come the UHD machine-name check, then the
    ''' IsDALSAVEL2Series lookup, and last the general table.
    ''' </summary>
    Private Function SetEdidData(pNo As Integer) As String

        If (gStatus.InWearing(pNo \ 4) = 3 Or gStatus.InWearing(pNo \ 4) = 6) AndAlso gEDID.EDIDPort(pNo).EdidData = 24 Then
            SetEdidData = "---"
        ElseIf InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
            SetEdidData = SetEdidUHDSeries(gEDID.EDIDPort(pNo).EdidData)
        Else
            If IsDALSAVEL2Series() Then
                If gStatus.InWearing((pNo) \ 4) <> 4 Then    'Iff 入力boardが未搭載でない
                    ' First throws InvalidOperationException when no pair has the port's code.
                    ' Every code a device can report must therefore be in
                    ' InitDisplayAndValuePairEDIDDataListInDALSAVEL2.
                    SetEdidData = DisplayAndValuePairEDIDDataList.First(Function(s) s.Value = gEDID.EDIDPort(pNo).EdidData).Key
                Else
                    SetEdidData = "---"
                End If
            Else
                ' SetEdid expects a 1-based channel, hence pNo + 1.
                SetEdidData = SetEdid(pNo + 1, gEDID.EDIDPort(pNo).EdidData)
            End If
        End If

    End Function

    ''' <summary>
    ''' channel is one-based, so channel 5 checks board (5 - 1) \ 4 = 1. Codes 1 to 4 are the four
    ''' copy slots. Anything outside -1 to 24 shows "---", as does every code on a board whose
    ''' status is 4.
    ''' </summary>
    Private Function SetEdid(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then
            Select Case pValue
                Case -1
                    SetEdid = "---"
                Case 0
                    SetEdid = My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID
                Case 1
                    SetEdid = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "1"
                Case 2
                    SetEdid = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "2"
                Case 3
                    SetEdid = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "3"
                Case 4
                    SetEdid = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "4"
                Case 5
                    SetEdid = "1080p(59.94/60)"
                Case 6
                    SetEdid = "720p"
                Case 7
                    SetEdid = "1080i"
                Case 8
                    SetEdid = "1080p(24/25/30/50)"
                Case 9
                    SetEdid = "SVGA(800x600)"
                Case 10
                    SetEdid = "XGA(1024x768)"
                Case 11
                    SetEdid = "VESA720(1280x720)"
                Case 12
                    SetEdid = "WXGA(1280x768)"
                Case 13
                    SetEdid = "WXGA(1280x800)"
                Case 14
                    SetEdid = "Quad-VGA(1280x960)"
                Case 15
                    SetEdid = "SXGA(1280x1024)"
                Case 16
                    SetEdid = "WXGA(1360/1366x768)"
                Case 17
                    SetEdid = "SXGA+(1400x1050)"
                Case 18
                    SetEdid = "WXGA+(1440x900)"
                Case 19
                    SetEdid = "WXGA++(1600x900)"
                Case 20
                    SetEdid = "UXGA(1600x1200)"
                Case 21
                    SetEdid = "WSXGA+(1680x1050)"
                Case 22
                    SetEdid = "VESA1080(1920x1080)"
                Case 23
                    SetEdid = "WUXGA(1920x1200)"
                Case 24
                    SetEdid = "QWXGA(2048x1152)"
                Case Else
                    SetEdid = "---"
            End Select
        Else
            SetEdid = "---"
        End If

    End Function

    ''' <summary>
    ''' Unlike SetEdid, this does no board-status check. It adds 25 and 26 and the 4K codes 41 to
    ''' 46, so codes 27 to 40 fall to "---".
    ''' </summary>
    Private Function SetEdidUHDSeries(ByVal pValue As Integer) As String
        Select Case pValue
            Case -1     '未搭載
                SetEdidUHDSeries = "---"
            Case 0
                SetEdidUHDSeries = My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID
            Case 1
                SetEdidUHDSeries = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "1"
            Case 2
                SetEdidUHDSeries = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "2"
            Case 3
                SetEdidUHDSeries = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "3"
            Case 4
                SetEdidUHDSeries = My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "4"
            Case 5
                SetEdidUHDSeries = "1080p(59.94/60)"
            Case 6
                SetEdidUHDSeries = "720p"
            Case 7
                SetEdidUHDSeries = "1080i"
            Case 8
                SetEdidUHDSeries = "1080p(24/25/30/50)"
            Case 9
                SetEdidUHDSeries = "SVGA(800x600)"
            Case 10
                SetEdidUHDSeries = "XGA(1024x768)"
            Case 11
                SetEdidUHDSeries = "VESA720(1280x720)"
            Case 12
                SetEdidUHDSeries = "WXGA(1280x768)"
            Case 13
                SetEdidUHDSeries = "WXGA(1280x800)"
            Case 14
                SetEdidUHDSeries = "Quad-VGA(1280x960)"
            Case 15
                SetEdidUHDSeries = "SXGA(1280x1024)"
            Case 16
                SetEdidUHDSeries = "WXGA(1360/1366x768)"
            Case 17
                SetEdidUHDSeries = "SXGA+(1400x1050)"
            Case 18
                SetEdidUHDSeries = "WXGA+(1440x900)"
            Case 19
                SetEdidUHDSeries = "WXGA++(1600x900)"
            Case 20
                SetEdidUHDSeries = "UXGA(1600x1200)"
            Case 21
                SetEdidUHDSeries = "WSXGA+(1680x1050)"
            Case 22
                SetEdidUHDSeries = "VESA1080(1920x1080)"
            Case 23
                SetEdidUHDSeries = "WUXGA(1920x1200)"
            Case 24
                SetEdidUHDSeries = "QWXGA(2048x1152)"
            Case 25
                SetEdidUHDSeries = "WQHD(2560×1440)"
            Case 26
                SetEdidUHDSeries = "WQXGA (2560×1600)"
            Case 41
                SetEdidUHDSeries = "2160p (24 / 25 / 30)"
            Case 42
                SetEdidUHDSeries = "4096×2160 (24 / 25/ 30)"
            Case 43
                SetEdidUHDSeries = "2160p (50 / 59.94 / 60, 4:2:0)"
            Case 44
                SetEdidUHDSeries = "4096×2160 (50 / 59.94 / 60, 4:2:0)"
            Case 45
                SetEdidUHDSeries = "2160p (50 / 59.94 / 60, 4:4:4)"
            Case 46
                SetEdidUHDSeries = "4096×2160 (50 / 59.94 / 60, 4:4:4)"
            Case Else
                SetEdidUHDSeries = "---"
        End Select

    End Function

    ''' <summary>
    ''' Only -1 and -2 show "---". Any other value, negatives included, is shown as the output text
    ''' followed by the number, so 3 shows "&lt;STR_OUT&gt; 3".
    ''' </summary>
    Private Function SetExternal(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then
            Select Case pValue
                Case -2
                    SetExternal = "---"
                Case -1
                    SetExternal = "---"
                Case Else
                    SetExternal = My.Resources.STR_OUT & " " & pValue
            End Select
        Else
            SetExternal = "---"
        End If
    End Function

    Private Function SetDeepColor(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then
            Select Case pValue
                Case -1
                    SetDeepColor = "---"
                Case 0
                    SetDeepColor = "24 bit/pixel"
                Case 1
                    SetDeepColor = "30 bit/pixel"
                Case 2
                    SetDeepColor = "36 bit/pixel"
                Case Else
                    SetDeepColor = "---"
            End Select
        Else
            SetDeepColor = "---"
        End If
    End Function

    ''' <summary>
    ''' Only codes 0 and 1 have text. The frame-rate column it fills is hidden by DisplayMe unless
    ''' IsDALSAVEL2Series is true.
    ''' </summary>
    Private Function SetFrameRate(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then
            Select Case pValue
                Case -1
                    SetFrameRate = "---"
                Case 0
                    SetFrameRate = "60 Hz / 30 Hz"
                Case 1
                    SetFrameRate = "50 Hz / 25 Hz"
                Case Else
                    SetFrameRate = "---"
            End Select
        Else
            SetFrameRate = "---"
        End If
    End Function

    Private Function SetAudio(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then
            Select Case pValue
                Case -1
                    SetAudio = "---"
                Case 0
                    SetAudio = "2 ch"
                Case 1
                    SetAudio = "2.1 ch"
                Case 2
                    SetAudio = "5.1 ch"
                Case 3
                    SetAudio = "7.1 ch"
                Case Else
                    SetAudio = "---"
            End Select
        Else
            SetAudio = "---"
        End If
    End Function

    ''' <summary>
    ''' Used for each of the seven audio-format columns. Code 0 gives the localized off text, and
    ''' codes 1 to 7 step through the sample rates from 32 kHz to 192 kHz.
    ''' </summary>
    Private Function SetFrequency(ByVal channel As Integer, pValue As Integer) As String
        If gStatus.InWearing((channel - 1) \ 4) <> 4 Then    'Iff 入力boardが未搭載でない
            Select Case pValue
                Case -1
                    SetFrequency = "---"
                Case 0
                    SetFrequency = My.Resources.STR_OFF_LM
                Case 1
                    SetFrequency = "32 kHz"
                Case 2
                    SetFrequency = "44.1 kHz"
                Case 3
                    SetFrequency = "48 kHz"
                Case 4
                    SetFrequency = "88.2 kHz"
                Case 5
                    SetFrequency = "96 kHz"
                Case 6
                    SetFrequency = "176.4 kHz"
                Case 7
                    SetFrequency = "192 kHz"
                Case Else
                    SetFrequency = "---"
            End Select
        Else
            SetFrequency = "---"
        End If

    End Function

    ''' <summary>
    ''' Rebuilds every row from gEDID and gStatus, so edits made straight to the grid are lost
    ''' unless the globals were also changed. It then sizes the grid to its columns, places the
    ''' buttons, and sets button states. The closing btnFlag call recomputes the row-dependent
    ''' buttons.
    ''' </summary>
    Private Sub DisplayMe()
        InitDisplayAndValuePairEDIDDataListInDALSAVEL2()

        Dim pRowIndex As Integer
        Dim StackGridWidth As Integer
        Dim liStackGridWidth As Integer
        Dim FootRowCount As Integer

        With grdEdid
            .Rows.Clear()

            ' Row index r is the zero-based port r in gEDID and board r \ 4. The one-based r + 1
            ' is passed to the label and Set* helpers.
            For pRowIndex = 0 To gInputChannelMax - 1
                ' Argument order must match the column order of grdEdid. btnPaste_Click relies on
                ' column 2 being the EDID text and column 3 the external output.
                .Rows.Add(mDisplayInputLabel(pRowIndex + 1),
                          SetInputBoard(gStatus.InWearing(pRowIndex \ 4)),
                          SetEdidData(pRowIndex),
                          SetExternal(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).External),
                          SetDeepColor(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).DeepColor),
                          SetAudio(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).AudioChannel),
                          SetFrameRate(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).FrameRate),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).LinearPCM),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).AC3),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).AAC),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).Dolby),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).DTS),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).DTS_HD),
                          SetFrequency(pRowIndex + 1, gEDID.EDIDPort(pRowIndex).DolbyTrueHD))

            Next pRowIndex

            .Refresh()

            .Columns("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            If IsDALSAVEL2Series() Then
                For i As Integer = 0 To .ColumnCount - 1
                    StackGridWidth += .Columns(i).Width
                Next
            Else
                ' Column 6 is the frame-rate column. It is hidden on non-DALSAVEL2 devices, and its
                ' width is left out of the total.
                .Columns(6).Visible = False
                For i As Integer = 0 To .ColumnCount - 1
                    StackGridWidth += .Columns(i).Width
                Next
                StackGridWidth = StackGridWidth - .Columns(6).Width
            End If

            ' liStackGridWidth is the widest the grid may be inside the form, and FootRowCount is
            ' the width its visible columns need. With a 1000 form width, left 12, right margin 3
            ' and a 17 scroll bar, the limit is 1000 - 48 - 3 - 17 = 932. Columns totalling 900
            ' need 900 + 17 + 3 = 920, so the grid becomes 920 wide.
            liStackGridWidth = (Me.Width - (.Left * 4)) - .Margin.Right - SystemInformation.VerticalScrollBarWidth
            FootRowCount = StackGridWidth + SystemInformation.VerticalScrollBarWidth + .Margin.Right

            .Width = If(FootRowCount <= liStackGridWidth, FootRowCount, liStackGridWidth)
            ' Right-aligns btnEdit with the grid's right edge, and the OK/Cancel panel is then
            ' placed from that position.
            btnEdit.Left = .Width + .Left - btnEdit.Width

            'OK_Cancelボタンの位置を設定
            TableLayoutPanel1.Left = btnEdit.Left - OK_Button.Left

        End With

        ' Demo mode or a communication timeout disables every editing control, whichever row is
        ' selected.
        If stDemoFlag = True Or gTimeOutFlag = True Then
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnEscape.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            grpEdid.Enabled = False
        Else
            '選択Boardでの制御
            btnCopy.Enabled = True
            If stCopyRow = -1 Then
                btnPaste.Enabled = True
                btnEscape.Enabled = True
            Else
                btnPaste.Enabled = False
                btnEscape.Enabled = False
            End If

            btnDelete.Enabled = True
            btnEdit.Enabled = True
            grpEdid.Enabled = True
        End If

        numCh.Maximum = gOutputChannelMax


        ' Needs a current cell, so the grid must have at least one row, which means
        ' gInputChannelMax must be at least 1.
        Call btnFlag(grdEdid.CurrentCell.RowIndex)

    End Sub


    Private Sub frmVideoEDID_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The shared task flag set in Load is cleared when the form goes away, even if it is
        ' closed before a save finishes.
        gTaskFlag(TASK_EDID) = False '保存中に閉じられるのを防ぐ
    End Sub

    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag = 2 Then
                ' Assumes the active control's second child is a TextBox. If it is not, the cast
                ' fails and the exception is swallowed, so focus entry never raises.
                CType(ActiveControl.Controls(1), TextBox).SelectAll() '消えるバグの修正
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmEDIDList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Keeping LoadFlag at 0 through DisplayMe stops the SelectionChanged and ValueChanged
        ' handlers from running against a half-built grid.
        LoadFlag = 0

        DisplayMe()
        gTaskFlag(TASK_EDID) = True   'フォーム表示中
        ' The copy mark is cleared only after the first DisplayMe. EscapeFlag then disables Paste
        ' and Escape to match the empty mark.
        stCopyRow = -1

        EscapeFlag()

        LoadFlag = 2

        OK_Button.Select()
        ' Subscribe comes before Adapt, once all controls are built and LoadFlag is 2.
        ControlDisplayAdapter.Subscribe(Me)
        ControlDisplayAdapter.Adapt()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim firstRow As Integer
        Dim Cell As DataGridViewCell
        Dim DGVRows As DataGridViewSelectedCellCollection

        ' Cleared before the dialog so that only a True set during this edit triggers the redraw
        ' below, and a value left from an earlier edit does not.
        gSetFlag(TASK_EDID_EDIT) = False


        DGVRows = grdEdid.SelectedCells
        For Each Cell In DGVRows
            ' With FullRowSelect and MultiSelect off, every selected cell is in one row, so
            ' gChannelNo and firstRow end with that row's values.
            gChannelNo = Cell.RowIndex + 1   'gChannelNoは初期値が1のため
            firstRow = grdEdid.FirstDisplayedScrollingRowIndex
        Next
        ' Editing needs a board status above 0 for the selected channel. Otherwise the dialog is
        ' not shown.
        If gStatus.InWearing((gChannelNo - 1) \ 4) > 0 Then
            With frmVideoEDIDEdit
                .ShowDialog()
                .Dispose()
            End With

            If gSetFlag(TASK_EDID_EDIT) = True Then
                Call DisplayMe()
                ' DisplayMe clears the rows, so the edited row is selected again and the scroll
                ' offset saved in firstRow is restored. firstRow is -1 when no row was displayed,
                ' and the grid then scrolls to the edited row.
                grdEdid.Rows(gChannelNo - 1).Selected = True

                Call btnFlag(gChannelNo - 1)

                If firstRow <> -1 Then
                    grdEdid.FirstDisplayedScrollingRowIndex = firstRow
                Else
                    grdEdid.FirstDisplayedScrollingRowIndex = gChannelNo - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the row of the last selected cell, which becomes the single source row. A row already
    ''' marked is unmarked through btnEscape_Click before the new row is colored, so only one row is
    ''' ever blue.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim SelectCellCount As Integer
        Dim Cell As DataGridViewCell
        Dim DGVRows As DataGridViewSelectedCellCollection

        If LoadFlag = 2 Then

            DGVRows = grdEdid.SelectedCells
            For Each Cell In DGVRows
                SelectCellCount = Cell.RowIndex
            Next
            ' Rows on a board whose status is 0 or below cannot be marked.
            If gStatus.InWearing((SelectCellCount) \ 4) > 0 Then
                If stCopyRow <> -1 Then
                    btnEscape_Click(sender, e)

                End If
                For i As Integer = 0 To grdEdid.ColumnCount - 1
                    grdEdid.Rows(SelectCellCount).Cells(i).Style.ForeColor = System.Drawing.Color.DodgerBlue
                Next
                stCopyRow = SelectCellCount

                Call EscapeFlag()
            End If
        End If
    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Dim SelectCellCount As Integer
        Dim SelectedRowValue(3) As String
        Dim Cell As DataGridViewCell
        Dim DGVRows As DataGridViewSelectedCellCollection
        Dim stBKData As Integer
        Dim DefaultCopyValue As String

        ' Paste needs a finished load, a marked source row and a target board with a status above
        ' 0. Otherwise it returns without a message.
        If LoadFlag <> 2 Then Exit Sub

        If stCopyRow = -1 Then
            Exit Sub
        End If

        DGVRows = grdEdid.SelectedCells
        For Each Cell In DGVRows
            SelectCellCount = Cell.RowIndex
        Next

        If gStatus.InWearing((SelectCellCount) \ 4) <= 0 Then
            Exit Sub
        End If

        ' Column 1 holds the input-board text. When it is not empty the user must confirm
        ' overwriting, and Cancel leaves grid and device unchanged.
        If (grdEdid.Rows(SelectCellCount).Cells(1).Value <> "") Then
            If MsgBox(My.Resources.STR115, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        DefaultCopyValue = grdEdid.Rows(SelectCellCount).Cells(2).Value
        ' Grid text is copied from column 2 onward. Column 3, the external output, is copied only
        ' when the source port's External is 0 or more, so a source showing "---" there does not
        ' blank the target's output.
        For i As Integer = 2 To grdEdid.ColumnCount - 1 Step 1
            If i = 3 Then
                If gEDID.EDIDPort(stCopyRow).External >= 0 Then
                    grdEdid.Rows(SelectCellCount).Cells(i).Value = grdEdid.Rows(stCopyRow).Cells(i).Value
                End If
            Else
                grdEdid.Rows(SelectCellCount).Cells(i).Value = grdEdid.Rows(stCopyRow).Cells(i).Value
            End If
        Next
        ' The target's EDID code is kept before Copy so it can be put back. The grid text of
        ' column 2 was saved above for the same reason.
        stBKData = gEDID.EDIDPort(SelectCellCount).EdidData
        Call gEDID.EDIDPort(SelectCellCount).Copy(gEDID.EDIDPort(stCopyRow), gEDID.EDIDPort(SelectCellCount))

        ' Code 24 on a board of status 3 or 6 is the case SetEdidData shows as "---". Pasting such
        ' a code reverts the target's EDID, while the other pasted settings stay.
        If (gStatus.InWearing(SelectCellCount \ 4) = 3 Or gStatus.InWearing(SelectCellCount \ 4) = 6) And gEDID.EDIDPort(SelectCellCount).EdidData = 24 Then
            gEDID.EDIDPort(SelectCellCount).EdidData = stBKData
            grdEdid.Rows(SelectCellCount).Cells(2).Value = DefaultCopyValue
        End If

        ' SaveMe takes a one-based channel. On failure no message is shown, and gEDID and the grid
        ' keep the pasted values.
        If SaveMe(SelectCellCount + 1) = True Then
            MsgBox(My.Resources.STR116, MsgBoxStyle.Information, Nothing)
        End If

    End Sub

    Private Sub キー項目コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目コピーToolStripMenuItem.Click
        btnCopy.PerformClick()
    End Sub

    Private Sub キー項目貼付ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー項目貼付ToolStripMenuItem.Click
        btnPaste.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        btnEscape.PerformClick()
    End Sub

    ''' <summary>
    ''' Each context-menu item clicks the matching button, so the button's own checks and enabled
    ''' state apply. PerformClick does nothing while the button is disabled.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        btnDelete.PerformClick()
    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Clears the selected port, sets its External to the first available output, redraws, restores
    ''' the scroll position and sends the port to the device. A board status of 0 or below is left
    ''' untouched.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim SelectCellCount As Integer
        Dim DispBaseCount As Integer
        Dim ChCounter As Integer
        Dim Cell As DataGridViewCell
        Dim DGVRows As DataGridViewSelectedCellCollection
        If LoadFlag = 2 Then
            DGVRows = grdEdid.SelectedCells
            For Each Cell In DGVRows
                SelectCellCount = Cell.RowIndex
                DispBaseCount = grdEdid.FirstDisplayedScrollingRowIndex
            Next
            If gStatus.InWearing((SelectCellCount) \ 4) <= 0 Then
                Exit Sub
            End If

            If MsgBox(My.Resources.STR034, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Nothing) <> MsgBoxResult.Cancel Then
                ' Like SetEdidData, the UHD models are found by substring in stGIVMachineName, and
                ' their clear also gets the board status.
                If InStr(stGIVMachineName, "DALSAVEL-12UHD") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-32UHD") <> 0 Then
                    Call gEDID.EDIDPort(SelectCellCount).ClearInUHD(gStatus.InWearing((SelectCellCount) \ 4))
                Else
                    Call gEDID.EDIDPort(SelectCellCount).Clear()
                End If
                ' Finds the lowest output channel for which mChkOutCh is True. With outputs 1 and
                ' 2 False and 3 True, External becomes 3. When no output passes, the default of 1
                ' is kept.
                ChCounter = 1
                For i As Integer = 0 To gOutputChannelMax - 1
                    If mChkOutCh(i + 1) = True Then
                        ChCounter = i + 1
                        Exit For
                    End If
                Next
                gEDID.EDIDPort(SelectCellCount).External = ChCounter
                Call DisplayMe()
                grdEdid.Rows(SelectCellCount).Selected = True
                If DispBaseCount <> -1 Then
                    grdEdid.FirstDisplayedScrollingRowIndex = DispBaseCount
                Else
                    grdEdid.FirstDisplayedScrollingRowIndex = SelectCellCount
                End If
                ' Lets the redrawn grid paint before SaveMe blocks for up to one 3000 ms wait per
                ' command.
                Call Application.DoEvents()
                If SaveMe(SelectCellCount + 1) = True Then
                    MsgBox(My.Resources.STR016, MsgBoxStyle.Information, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub btnEDIDCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEDIDCopy.Click
        If LoadFlag = 2 Then
            If mChkOutCh(Convert.ToInt32(numCh.Value)) = True Then
                If MsgBox(My.Resources.STR159, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Nothing) <> MsgBoxResult.Cancel Then
                    If mOpen() = True Then
                        Dim stR As String
                        stR = "@RME," & numCh.Value & "," & numCopyNo.Value
                        If InStr(mSendMessage(stR, True, 3000), stR) <> 0 Then
                            MsgBox(My.Resources.STR157, MsgBoxStyle.Information, Nothing)
                        Else
                            MsgBox(My.Resources.STR055, MsgBoxStyle.Critical, Nothing)
                        End If

                        Call mClose()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then

            Me.Close()
        End If
    End Sub

    Private Sub grdEdid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEdid.CellContentDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        Dim i As Integer

        If LoadFlag = 2 Then
            ' The mark is cleared and stCopyRow reset before EscapeFlag, which then disables both
            ' Paste and Escape.
            If stCopyRow = -1 Then Exit Sub

            For i = 0 To grdEdid.ColumnCount - 1
                grdEdid.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
            stCopyRow = -1

            Call EscapeFlag()
        End If
    End Sub

    Private Sub grdEdid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEdid.CellDoubleClick
        btnEdit.PerformClick()
    End Sub

    Private Sub numCh_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCh.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numCh_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCh.LostFocus
        mNumericUpDownLostFocus(numCh)
    End Sub

    Private Sub numCopyNo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCopyNo.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub numCopyNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCopyNo.LostFocus
        Call mNumericUpDownLostFocus(numCopyNo)
    End Sub

    Private Sub grdEdid_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdEdid.Scroll
        ' Gives the grid focus again after scrolling.
        grdEdid.Select()
    End Sub

    ''' <summary>
    ''' Both spinners recheck the output channel in numCh, because that value is the one passed to
    ''' BoadSetFlag. A change to the copy slot alone still refreshes the button.
    ''' </summary>
    Private Sub numCh_ValueChanged(sender As Object, e As EventArgs) Handles numCh.ValueChanged
        btnEDIDCopyFlag(Convert.ToInt32(numCh.Value))
    End Sub

    Private Sub numCopyNo_ValueChanged(sender As Object, e As EventArgs) Handles numCopyNo.ValueChanged
        btnEDIDCopyFlag(Convert.ToInt32(numCh.Value))
    End Sub

    Private Sub grdEdid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdEdid.CellContentClick

    End Sub

    ''' <summary>
    ''' Enables Copy, Delete, Edit and the context menu only when there is no timeout and the row's
    ''' board status is above 0 and not 4. EscapeFlag runs before EscapeFlagInBoard so the board
    ''' check can then narrow Paste. The disabled branch leaves btnEscape alone, so a mark can still
    ''' be cancelled from any row.
    ''' </summary>
    Private Sub btnFlag(ByVal SelectionRowIndex As Integer)
        If gTimeOutFlag = False AndAlso gStatus.InWearing(CInt(Math.Floor(SelectionRowIndex / 4))) > 0 AndAlso gStatus.InWearing(CInt(Math.Floor(SelectionRowIndex / 4))) <> 4 Then
            btnCopy.Enabled = True
            btnDelete.Enabled = True
            btnEdit.Enabled = True
            ContextMenuStrip1.Enabled = True
            EscapeFlag()
            EscapeFlagInBoard(SelectionRowIndex)


        Else
            'ペーストは入力Boardの種類を選択していなかった場合ボタン無効にする
            btnCopy.Enabled = False
            btnPaste.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
            ContextMenuStrip1.Enabled = False
        End If

    End Sub

    '空白セルのコピボタンを無効にする処理
    Private Sub EscapeFlag()
        ' Paste and Escape both depend only on whether a row is marked, and EscapeFlagInBoard may
        ' narrow Paste afterwards.
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            btnPaste.Enabled = False
        Else
            btnEscape.Enabled = True
            btnPaste.Enabled = True
        End If
    End Sub

    Private Sub EscapeFlagInBoard(ByVal selectionRowIndex As Integer)
        ' Paste stays enabled only when IsSameInputBoard is True for the one-based selected and
        ' marked rows. With no mark or no selection, EscapeFlag's result is kept.
        If stCopyRow <> -1 AndAlso selectionRowIndex <> -1 Then
            If IsSameInputBoard(selectionRowIndex + 1, stCopyRow + 1) Then
                btnPaste.Enabled = True
            Else
                btnPaste.Enabled = False
            End If
        End If

    End Sub

    Private Sub grdEdid_SelectionChanged(sender As Object, e As EventArgs) Handles grdEdid.SelectionChanged
        If LoadFlag = 2 Then
            btnFlag(grdEdid.CurrentCell.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' The button is enabled only if BoadSetFlag is True for every value. An empty list enables it,
    ''' and the first False disables it and stops the check. Before load completes nothing changes.
    ''' </summary>
    Private Sub btnEDIDCopyFlag(ParamArray Value() As Integer)
        If LoadFlag = 2 Then
            For i As Integer = 0 To Value.Length - 1 Step 1
                If BoadSetFlag(Value(i)) = False Then
                    btnEDIDCopy.Enabled = False
                    Exit Sub
                End If
            Next
            btnEDIDCopy.Enabled = True
        End If
    End Sub


    '現在、 frmVideoEDIDEditで持っているコントロールのデータの内容と、セットされたフィールドのデータの内容を取得する関数
    Private Sub InitDisplayAndValuePairEDIDDataListInDALSAVEL2()
        ' DALSAVEL2 codes differ from SetEdid and SetEdidUHDSeries from 5 upward. Here 8 is SVGA and
        ' the 4K codes run 40–45, while the UHD table uses 41–46. Keep this list in step with the
        ' DALSAVEL2 device, not with those tables. Values must be unique because lookup returns the
        ' first match. The list is rebuilt on every DisplayMe.
        DisplayAndValuePairEDIDDataList = New List(Of KeyValuePair(Of String, Integer))

        ' Each code appears once, and the keys are the exact text put in the grid's EDID column.
        ' Unlike SetEdid, 1360x768 and 1366x768 have separate codes, 15 and 16, and "1080p" has no
        ' rate suffix.
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("---", -1))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_EXTERNAL & " " & My.Resources.STR_EDID, 0))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "1", 1))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "2", 2))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "3", 3))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_COPY & " " & My.Resources.STR_EDID & " " & "4", 4))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080p", 5))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("720p", 6))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("1080i", 7))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SVGA(800x600)", 8))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("XGA(1024x768)", 9))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA720(1280x720)", 10))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x768)", 11))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1280x800)", 12))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("Quad-VGA(1280x960)", 13))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA(1280x1024)", 14))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1360x768)", 15))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA(1366x768)", 16))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("SXGA+(1400x1050)", 17))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA+(1440x900)", 18))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WXGA++(1600x900)", 19))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("UXGA(1600x1200)", 20))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WSXGA+(1680x1050)", 21))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("VESA1080(1920x1080)", 22))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WUXGA(1920x1200)", 23))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("QWXGA(2048x1152)", 24))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQHD(2560×1440)", 25))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("WQXGA (2560×1600)", 26))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@30(3840x2160)", 40))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@60(4:2:0)(3840x2160)", 41))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("2160p@60(4:4:4)(3840x2160)", 42))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@30", 43))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@60(4:2:0)", 44))
        DisplayAndValuePairEDIDDataList.Add(New KeyValuePair(Of String, Integer)("4096x2160@60(4:4:4)", 45))
    End Sub

End Class

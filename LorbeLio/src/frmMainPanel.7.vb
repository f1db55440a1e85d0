' Handles the main panel's menu and toolbar actions that open modal settings dialogs, the toggle
' between preset and crosspoint memory, the sizing of the channel grid, demo-mode key input and
' the export of all settings to an xlsx file. The dialog handlers follow one pattern. They return
' early when gStatus.FrontPowerKey is 0 or gTimeOutFlag or gSendFlag is set. Unless stDemoFlag is
' set, they read data from the unit, call mClose and mfrmLedViewClose, show the dialog modally,
' then call mOpen and mfrmLedViewShow. Memory helpers branch on IsDALSAVEL2Series and the
' LoadMemory field to pick display flags, name slots and recall formats. Most toolbar buttons
' forward to the matching menu handler once ScanBoadFlag passes.
#Region "Imports"
Imports System.ComponentModel
Imports System.Globalization

Imports LorbeLio.Device.Messaging.Query
Imports LorbeLio.Device.Messaging.Command

Imports BRIVIRIO
#End Region


Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

#Region "Declare"
    'ロード処理の実行制御
    '出力選択表示時での y 座標（データグリッドビューの ReSize 用）

    'Windows フォーム デザイナで必要です。

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub ToolStripMenuItemOutputTiming_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVideoOutputTiming.Click
        ' Any one of these three states cancels the action before anything is read or closed.
        If gStatus.FrontPowerKey = 0 Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        If gSendFlag = True Then Exit Sub
        Try
            ' When connected, the timing data loads on the UI thread. Otherwise LoadOutputTiming
            ' runs on a BackgroundWorker, and OutThread_RunworkerCompleted opens the dialog.
            If stConnectFlag = True Then
                If stDemoFlag = False Then
                    If LoadOutputTiming() = False Then Exit Sub
                    mClose()
                    mfrmLedViewClose()
                End If
                ' These controls are re-enabled before the modal dialog opens, so they are usable
                ' again once it closes.
                MenuStrip1.Enabled = True
                ToolStrip1.Enabled = True
                grpAll.Enabled = True
                pnlLoadPresetMemory.Enabled = True

                With frmVideoOutputTiming
                    .ShowDialog()
                    ' Disposing the default-instance form means the next access through
                    ' frmVideoOutputTiming builds a fresh form, so no state from this session
                    ' carries over.
                    .Dispose()
                End With
                If stDemoFlag = False Then
                    If mOpen() = False Then Exit Sub
                    mfrmLedViewShow()
                End If
            Else
                Dim mWorker As New BackgroundWorker()
                mWorker.WorkerSupportsCancellation = True
                mWorker.WorkerReportsProgress = True

                ' The Boolean from LoadOutputTiming becomes e.Result, which the completed handler
                ' reads to decide whether to open the dialog.
                AddHandler mWorker.DoWork, Sub(workSender As Object, workArgs As DoWorkEventArgs) workArgs.Result = LoadOutputTiming()
                AddHandler mWorker.RunWorkerCompleted, AddressOf OutThread_RunworkerCompleted
                ' In demo mode the worker is created but never started, so the completed handler
                ' does not run on this path.
                If stDemoFlag = False Then mWorker.RunWorkerAsync()

            End If
        Catch ex As Exception
            ' On any exception the same four controls are re-enabled so the panel is not left
            ' locked.
            Console.WriteLine(ex.Message)

            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            grpAll.Enabled = True
            pnlLoadPresetMemory.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Because the worker was started from the UI thread, this handler runs on the UI thread and
    ''' can touch controls and show the dialog directly.
    ''' </summary>
    Private Sub OutThread_RunworkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        Try
            ' Re-enabling comes first, so the panel is usable even when the load failed and the
            ' handler exits below.
            MenuStrip1.Enabled = True
            ToolStrip1.Enabled = True
            grpAll.Enabled = True
            pnlLoadPresetMemory.Enabled = True
            ' e.Error is tested first, because reading e.Result after DoWork threw would raise
            ' again. OrElse skips the Result read in that case.
            If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
                Exit Sub
            End If
            ' The worker only starts when stDemoFlag is False, so closing without a demo check
            ' matches the non-demo branch of the synchronous path.
            mClose()
            mfrmLedViewClose()
            With frmVideoOutputTiming
                .ShowDialog()
                .Dispose()
            End With

            If stDemoFlag = False Then
                If mOpen() = False Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButtonVideoInputTiming_Click(sender As Object, e As EventArgs) Handles ToolStripButtonVideoInputTiming.Click
        Try
            ' The toolbar buttons only act when ScanBoadFlag passes, then reuse the menu handler
            ' with its own guards.
            If ScanBoadFlag() = False Then Exit Sub
            入力タイミングToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButtonVideoOutputTiming_Click(sender As Object, e As EventArgs) Handles ToolStripButtonVideoOutputTiming.Click
        Try
            If ScanBoadFlag() = False Then Exit Sub
            ToolStripMenuItemOutputTiming_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuVideoInput_Click(sender As Object, e As EventArgs) Handles ToolStripMenuVideoInput.Click

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub UserBtn53_Load(sender As Object, e As EventArgs) Handles UserBtn53.Load

    End Sub

    Private Sub lblLoadPresetMemory_Click(sender As Object, e As EventArgs) Handles lblLoadPresetMemory.Click

    End Sub

    Private Sub ToolStripVideoOutput_Click(sender As Object, e As EventArgs) Handles ToolStripVideoOutput.Click

    End Sub

    Private Sub UserBtn1_Load(sender As Object, e As EventArgs) Handles UserBtn1.Load

    End Sub

    ''' <summary>
    ''' 本体と通信している場合に、「入出力タイミング設定」を操作できるようにする。
    ''' </summary>
    Private Sub ChangeEnabledToolStripMenuItemFromSetBoradStatus()
        ' 機能の有効無効のみを処理対象とし、それ以外の処理を行わない。
        If Not ScanBoadFlag() Then
            ' All four entries, the menu items and toolbar buttons for input and output timing,
            ' are switched together so the two ways in always agree.
            ToolStripMenuItemVideoInputTiming.Enabled = False
            ToolStripMenuItemVideoOutputTiming.Enabled = False
            ToolStripButtonVideoInputTiming.Enabled = False
            ToolStripButtonVideoOutputTiming.Enabled = False
        Else
            ToolStripMenuItemVideoInputTiming.Enabled = True
            ToolStripMenuItemVideoOutputTiming.Enabled = True
            ToolStripButtonVideoInputTiming.Enabled = True
            ToolStripButtonVideoOutputTiming.Enabled = True
        End If

    End Sub


    Private Sub pnlLoadPresetMemory_Paint(sender As Object, e As PaintEventArgs) Handles pnlLoadPresetMemory.Paint

    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub grdChannel_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdChannel.CellContentClick

    End Sub

    Private Sub grdChannel_Enter(sender As Object, e As EventArgs) Handles grdChannel.Enter

    End Sub

    Private Sub grdChannel_Paint(sender As Object, e As PaintEventArgs) Handles grdChannel.Paint

    End Sub

    ''' <summary>
    ''' 動的な画面サイズの設定（出力選択表示）
    ''' </summary>
    Private Sub grdChannel_Resize()
        'VSB分のグリッドのサイズ チェック
        If LoadFlag <> 2 Then Exit Sub
        ' Sizing only applies when LoadFlag is 2 on models with 64 input channels. Otherwise the
        ' designer size stays.
        If gInputChannelMax <> 64 Then Exit Sub
        Dim i As Integer
        With grdChannel
            ' The current form height and label position are stored in RecentHeight and
            ' RecentLocation before the grid is resized.
            RecentHeight = Me.Height
            RecentLocation = lblLoadPresetMemory.Location.Y
            ' Height is zeroed before measuring. i is the vertical space from the grid's top to
            ' the label's top margin.
            .Height = 0
            i = (lblLoadPresetMemory.Location.Y + lblLoadPresetMemory.Margin.Top) - .Location.Y
            ' The loop grows the row count j until header height + j rows + 2 reaches the space i.
            ' The grid then keeps j − 1 rows and makes room for a vertical scroll bar. .Rows(0)
            ' must exist.
            For j As Double = 1 To (gOutputChannelMax / gRowMax)
                '各行の高さ x 表示行数（ 1 行目の行ヘッダー高＝列ヘッダー高＋行の高さ）
                If .ColumnHeadersHeight + ((.Rows(0).Height * j) + 2) >= i Then
                    ' Example: header 23, row 20, i = 150. j = 6 gives 145 < 150. j = 7 gives 165
                    ' ≥ 150, so the height becomes 23 + 6×20 + 2 = 145, showing six rows.
                    .Height = .ColumnHeadersHeight + ((.Rows(0).Height * (j - 1)) + 2)
                    'VSB分のグリッドのサイズ チェック
                    .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + .Columns(5).Width + SystemInformation.VerticalScrollBarWidth
                    Exit Sub
                End If
            Next
            ' Reached only when every row fits. The grid then shows all rows and its width is the
            ' six columns with no scroll bar allowance.
            .Height = .ColumnHeadersHeight + ((.Rows(0).Height * (gOutputChannelMax / gRowMax)) + 2)
            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + .Columns(5).Width
        End With
    End Sub

    ''' <summary>
    ''' スクロールによる（バーの移動で）行選択時のフォーカス枠を解除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub grdChannel_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles grdChannel.RowPrePaint
        ' Clearing only the Focus bit with And Not keeps every other paint part, so rows draw
        ' normally without the focus rectangle.
        e.PaintParts = e.PaintParts And Not DataGridViewPaintParts.Focus
    End Sub

    'DataGridView の選択が非表示にならない対応
    Private Sub grdChannel_SelectionChanged(sender As Object, e As EventArgs) Handles grdChannel.SelectionChanged
        ' Any selection is cleared as soon as it is made, so the grid never shows selected cells.
        grdChannel.ClearSelection()
    End Sub

    '出力選択表示時においてウィンドウサイズの初期化数値を代入
    Private Sub lblLoadPresetMemory_Paint(sender As Object, e As PaintEventArgs) Handles lblLoadPresetMemory.Paint
        ' Sizing reruns on each paint of the label, so the grid follows form resizes and moves of
        ' the label.
        grdChannel_Resize()
    End Sub

    Private Sub ToolStripmaintenance_Click(sender As Object, e As EventArgs) Handles ToolStripmaintenance.Click

    End Sub

    Private Sub lblIN_Click(sender As Object, e As EventArgs) Handles lblIN.Click

    End Sub

    Private Sub grdChannel_Validating(sender As Object, e As CancelEventArgs) Handles grdChannel.Validating


    End Sub
    Private Sub tmMsg_Tick(sender As Object, e As EventArgs) Handles tmMsg.Tick
        ' The timer is disabled on its first tick, so it clears the status text exactly once per
        ' start.
        tmMsg.Enabled = False
        ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Nothing means no F key is pending. Otherwise the mode holds the pending F1, F2 or F3 choice.
    ''' </summary>
    Private mDemoSetMode As DemoSetMode?

    ''' <summary>
    ''' In demo mode F1, F2 and F3 choose what the next key sets: the model, the input boards or the
    ''' output boards. The keys taken here do not reach the focused box; other keys go on as usual.
    ''' </summary>
    Private Sub frmMainPanel_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Outside demo mode this returns before SuppressKeyPress is set, so keys reach controls
        ' unchanged.
        If stDemoFlag = False Then Exit Sub
        Select Case e.KeyData
            Case Keys.F1 : mDemoSetMode = DemoSetMode.Product
            Case Keys.F2 : mDemoSetMode = DemoSetMode.InputBoard
            Case Keys.F3 : mDemoSetMode = DemoSetMode.OutputBoard
            Case Else
                ' A normal key with no pending mode also returns before suppression and passes
                ' through.
                If mDemoSetMode Is Nothing Then Exit Sub
                Select Case mDemoSetMode
                    Case DemoSetMode.Product : Demo(e)
                    Case DemoSetMode.InputBoard : SetDemoInputBoard(e)
                    Case DemoSetMode.OutputBoard : SetDemoOutputBoard(e)
                End Select
                ' The mode is reset after one key. For example, F2 then any key calls
                ' SetDemoInputBoard once, after which the next key passes through again.
                mDemoSetMode = Nothing
                LoadChannel()
                DisplayMe()
                ' The spinner limits follow the model's channel counts, as after a connect.
                numIN1.Maximum = gInputChannelMax
                numOUT1.Maximum = gOutputChannelMax
        End Select
        ' Reached for F1–F3 and for the key consumed by a pending mode.
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' 最新のモデルの情報であれば、UI 上で設定される chanel 数を返す。
    ''' </summary>
    Private Function GetNumberOfRowDataGridViewOfChannel() As Integer
        ' 現時点で有効な output channel 数から、
        ' 行数を決めてください
        Select Case gOutputChannelMax
            ' 64 outputs give 32 rows, 32 or 16 outputs give 16 rows, and 12 or 8 give one row per
            ' output. Any other count falls through and returns Integer's default of 0.
            Case 64
                Return 32
            Case 32, 16
                Return 16
            Case 12
                Return gOutputChannelMax
            Case 8
                Return gOutputChannelMax
        End Select
    End Function

    ''' <summary>
    ''' デモモードでは、機能制限が入り、画面表示に影響があるため。
    ''' </summary>
    <Conditional("DEBUG")>
    Private Sub UpdateDisplayByDemoMode()
        ' The Conditional("DEBUG") attribute drops calls to this method from builds without the
        ' DEBUG symbol. The enabled state is set first, and Subscribe runs before Adapt.
        ChangeEnabledToolStripMenuItemFromSetBoradStatus()
        ControlDisplayAdapter.Subscribe(Me)
        ControlDisplayAdapter.Adapt()
    End Sub

    Private Sub BitmapSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BitmapSettingsToolStripMenuItem.Click
        Try
            ' The same three guards as the other dialog handlers apply, checked in a different
            ' order. All must be clear.
            If gSendFlag = True Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub

            If Not stDemoFlag Then

                ' A failed read returns before mClose, so the LED view and the state closed by
                ' mClose stay as they were.
                If Not GetBitmapCommand() Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If

            With frmBmpList
                .ShowDialog()
                .Dispose()
            End With

            If Not stDemoFlag Then
                If Not mOpen() Then Exit Sub
                mfrmLedViewShow()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButtonBitmapSettings.Click
        Try
            ' The gate comes from ScanBoadFlag. The menu handler then applies its own guards.
            If ScanBoadFlag() = False Then Exit Sub
            BitmapSettingsToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' メモリ呼出しコマンドのフォーマットの取得
    ''' </summary>
    ''' <returns></returns>
    Private Function GetLoadMemoryFormat() As Object
        '　出荷後のRS-232Cのメモリ呼出しコマンドマニュアル資料の修正
        If IsDALSAVEL2Series() Then
            ' DALSAVEL2 units have separate preset (@RPM) and crosspoint (@RCM) recall formats. Other
            ' units always use @RPM.
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    Return "@RPM"
                ' Case Else covers ClossPointMemory and any other value, so on DALSAVEL2 units
                ' only PresetMemory yields "@RPM".
                Case Else
                    Return "@RCM"
            End Select
        Else
            Return "@RPM"
        End If
    End Function

    Private Sub btnToggleMemory_Click(sender As Object, e As EventArgs) Handles btnToggleMemory.Click


        ' Each branch flips the mode, sets the button text to name the other mode and sets the
        ' label to the load action of the new mode.
        Select Case LoadMemory
            Case LoadMemory.PresetMemory
                Me.LoadMemory = LoadMemory.ClossPointMemory
                btnToggleMemory.Text = My.Resources.Resources.DisplayPresetMemory
                lblLoadPresetMemory.Text = My.Resources.Resources.LoadCrossPointMemory

                Dim cultureName As String = CultureInfo.CurrentCulture.Name
                ' The extra lblMemory label appears only for cultures other than "ja-JP" and the
                ' neutral "ja". It is hidden again when switching back to preset mode.
                If Not (cultureName = "ja-JP" Or cultureName = "ja") Then
                    lblMemory.Visible = True
                End If

                DisplayMemoryName()
            Case LoadMemory.ClossPointMemory
                Me.LoadMemory = LoadMemory.PresetMemory
                btnToggleMemory.Text = My.Resources.Resources.DisplayCrossPointMemory
                lblLoadPresetMemory.Text = My.Resources.Resources.LoadPresetMemory
                lblMemory.Visible = False

                DisplayMemoryName()
            Case Else
                ' Other values skip the name refresh, but the two calls below still run.
                Exit Select
        End Select

        ' Both calls read Me.LoadMemory, so they must run after the branch above has updated it.
        VisibleChangeToLoadPresetMemoryControls()
        ' On DALSAVEL2 units this sets the same button text as the branch. Other units keep the
        ' text set above.
        SetLoadMemoryButtonText()
    End Sub

    Private Sub btnToggleMemory_Paint(sender As Object, e As PaintEventArgs)

        Dim cultureName As String = CultureInfo.CurrentCulture.Name
        ' The "(Memory)" annotation is drawn only for cultures other than Japanese, matching where
        ' lblMemory is shown.
        If Not (cultureName = "ja-JP" Or cultureName = "ja") Then

            Dim b = CType(sender, Button)
            Dim g = e.Graphics

            Dim format = New StringFormat

            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    Dim strLabel = My.Resources.Resources.DisplayCrossPointMemory
                    ' The label is measured with the button's font and a 100-pixel layout width,
                    ' so longer text wraps in the measurement.
                    Dim textSize As SizeF = g.MeasureString(strLabel, b.Font, 100, format)
                    ' x = half the button width + half the text width + twice the left padding +
                    ' twice the font size. For example, 200/2 + 80/2 + 3×2 + 9×2 = 164, with y
                    ' fixed at 5.
                    g.DrawString("(Memory)", Font, SystemBrushes.Highlight, (b.Width / 2) + textSize.Width / 2 + b.Padding.Left * 2 + (b.Font.Size * 2), 5)
                Case Else
                    Exit Select
            End Select

        End If

    End Sub

    Private Sub VisibleChangeToLoadPresetMemoryControls()

        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    ' On DALSAVEL2 units, preset mode shows these controls by stCheck(DISPLAY_LOAD_ALLSETTINGS) and
                    ' crosspoint mode by stCheck(DISPLAY_LOAD_PRESETMEMORY). Other units always use stCheck(DISPLAY_LOAD_PRESETMEMORY).
                    lblLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_ALLSETTINGS)
                    pnlLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_ALLSETTINGS)
                Case LoadMemory.ClossPointMemory
                    lblLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_PRESETMEMORY)
                    pnlLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_PRESETMEMORY)
                ' Any other memory value leaves the visibility unchanged.
                Case Else
                    Exit Select
            End Select
        Else
            lblLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_PRESETMEMORY)
            pnlLoadPresetMemory.Visible = stCheck(DISPLAY_LOAD_PRESETMEMORY)
        End If

    End Sub

    Private Sub SetLoadMemoryButtonText()

        ' Only DALSAVEL2 units get mode-dependent text. The button names the mode it switches to.
        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    btnToggleMemory.Text = My.Resources.Resources.DisplayCrossPointMemory
                Case LoadMemory.ClossPointMemory
                    btnToggleMemory.Text = My.Resources.Resources.DisplayPresetMemory
                Case Else
                    Exit Select
            End Select
        End If

    End Sub

    Private Sub SaveAllSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAllSettingsToolStripMenuItem.Click
        Try
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub
            If gSendFlag = True Then Exit Sub

            ' The preset memory names are read from the unit first. A failed read returns before
            ' anything is closed.
            If Not stDemoFlag Then
                If Not LoadPresetMemoryName() Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If
            With frmSaveAllSettingsName
                .ShowDialog()
                .Dispose()
            End With
            ' Names are redisplayed after the dialog in both demo and normal mode, so edits show
            ' before the connection is reopened.
            DisplayMemoryName()

            If Not stDemoFlag Then
                If Not mOpen() Then Exit Sub
                mfrmLedViewShow()
            End If


        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Function GetUserButtonDisplay(i As Integer) As Boolean

        ' The display flag index is the mode's start constant plus i. On DALSAVEL2 units an
        ' unknown mode falls out of the Select and returns False.
        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    Return stCheck(DISPLAY_PRESETMEMORY_START + i)
                Case LoadMemory.ClossPointMemory
                    Return stCheck(DISPLAY_CROSSPOINTMEMORY_START + i)
                Case Else
                    Exit Select
            End Select
        Else
            Return stCheck(DISPLAY_PRESETMEMORY_START + i)
        End If

    End Function

    Private Function GetUserButtonNameUpper(pNo As Integer) As String
        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    ' Each 1-based memory number uses two adjacent name slots: the upper name at
                    ' offset (pNo − 1)×2 and the lower name at the next slot. For pNo = 3 that is
                    ' offsets 4 and 5. An unknown mode returns Nothing.
                    Return stName(NAME_PRESETMEMORY_START + ((pNo - 1) * 2))
                Case LoadMemory.ClossPointMemory
                    Return stName(NAME_CROSSPOINTMEMORY_START + ((pNo - 1) * 2))
                Case Else
                    Exit Select
            End Select
        Else
            Return stName(NAME_PRESETMEMORY_START + ((pNo - 1) * 2))
        End If

    End Function

    Private Function GetUserButtonNameLower(pNo As Integer) As String
        If IsDALSAVEL2Series() Then
            Select Case Me.LoadMemory
                Case LoadMemory.PresetMemory
                    ' The lower name takes the odd slot after the upper one. For pNo = 1 that is
                    ' offset 1.
                    Return stName(NAME_PRESETMEMORY_START + ((pNo - 1) * 2 + 1))
                Case LoadMemory.ClossPointMemory
                    Return stName(NAME_CROSSPOINTMEMORY_START + ((pNo - 1) * 2 + 1))
                Case Else
                    Exit Select
            End Select
        Else
            Return stName(NAME_PRESETMEMORY_START + ((pNo - 1) * 2 + 1))
        End If

    End Function

    Private Sub ToolStripTAllSettings_Click(sender As Object, e As EventArgs) Handles ToolStripTAllSettings.Click
        Try
            ' Unlike the timing and bitmap buttons, this forwards without the ScanBoadFlag check.
            ' The menu handler's guards still apply.
            SaveAllSettingsToolStripMenuItem_Click(sender, e)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub AudioBoardSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AudioBoardSettingsToolStripMenuItem.Click
        Try

            If gSendFlag = True Then Exit Sub
            If gStatus.FrontPowerKey = 0 Then Exit Sub
            If gTimeOutFlag = True Then Exit Sub

            If Not stDemoFlag Then
                ' Audio board settings are read from the unit before closing. On failure nothing
                ' is closed or shown.
                If Not GetAudioBoardSettingAllFromUnit() Then Exit Sub
                mClose()
                mfrmLedViewClose()
            End If

            With AudioBoardSettingsForm
                .ShowDialog()
                .Dispose()
            End With

            If Not stDemoFlag Then
                If Not mOpen() Then Exit Sub
                mfrmLedViewShow()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripTAudioBoardSettings_Click(sender As Object, e As EventArgs) Handles ToolStripTAudioBoardSettings.Click
        ' This forwards without its own Try. The menu handler catches its own exceptions.
        AudioBoardSettingsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ExportToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click

        'プロダクトモデル名が取得できない場合はエラー表示をおこないファイル出力は行わない。
        If String.IsNullOrEmpty(stGIVMachineName) Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'エクセル出力に対応している製品モデルの場合、出力を行う。
        If IsDALSAVEL2Series() = False Then
            MsgBox(My.Resources.STR005, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '保存ファイルを設定する。
        Dim _saveFileDialog As New SaveFileDialog
        ' The file name is machine name, long date text in the current culture, 24-hour hour and
        ' minute, joined with underscores. The minute is not padded, so 14:05 gives "…_14_5".
        _saveFileDialog.FileName = String.Format("{0}_{1}_{2}_{3}", stGIVMachineName, _
                                                                    DateTime.Now.ToLongDateString(), _
                                                                    DateTime.Now.Hour, _
                                                                    DateTime.Now.Minute)

        ' Only an OK from the dialog leads to the export. Cancel leaves everything untouched.
        If _saveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                Dim _path As String = _saveFileDialog.FileName
                'ファイル出力を行うパスの決定
                'パス名として使用できない文字が検索された場合
                ' エラーメッセージを表示して終了
                If BRIVIRIO.IO.FileHelper.IsValidFolderName(_path) = False Then
                    MsgBox(My.Resources.IllegalValue, MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' The timeout flag is checked both before and after the settings are read.
                If gTimeOutFlag Then
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                '通信状態監視を停止
                Timer1.Enabled = False
                ' Timer1 is stopped before the unit is read. The Finally block restarts it on
                ' every exit from the Try, including each Exit Sub and any exception.
                ToolStripStatusMsg(Color.Blue, My.Resources.STR001, 300)


                'ファイル出力用データの読込
                AllSettingsQuery.Read()

                ' The flag is checked again after the read, so a timeout raised during it stops
                ' the export before a file is written.
                If gTimeOutFlag Then
                    MsgBox(My.Resources.STR003, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim _productXlsxFile As BRIVIRIO.Xlsx.XlsxFileObject
                ' The workbook contents come from the current product model unit, after
                ' AllSettingsQuery.Read has filled the data.
                _productXlsxFile = Repository.XlsxFileObjectFactory.Create(ProductModelUnitFactoryWrapper.Create)

                Call New BRIVIRIO.Xlsx.XlsxWriter().Write(_path, _productXlsxFile, Nothing)

                MsgBox(My.Resources.CompleteWriteFile) 'ファイル出力完了の表示

                Exit Sub
            Catch ex As Exception
                ' Any failure in reading, building or writing shows the same STR003 message as a
                ' timeout.
                MsgBox(My.Resources.STR003, MsgBoxStyle.Exclamation)

                Exit Sub

            Finally

                ' The status text is cleared with a zero duration before monitoring resumes.
                ToolStripStatusMsg(Color.Blue, "", 0)

                Timer1.Enabled = True

            End Try
        End If


    End Sub
#End Region
End Class

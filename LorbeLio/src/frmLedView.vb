''' <summary>
''' Draws an input-by-output crosspoint grid in grdLed, with one row per output channel and one
''' column per input channel, and marks the input each output is routed to using an image from
''' ImageList1 that depends on whether video and audio share that input. Load sizes and places the
''' window from the model text in stGIVMachineName and the saved gfrmLedView* values, builds the
''' grid with LoadGridLed, draws the routing with DisplayChannelSelect, and only then sets LoadFlag
''' to 2, which unlocks LedResize and the OK button. LedResize fits the grid, the ruler labels and
''' pnlSwitchingMode to the panel, then renumbers the rulers from the scroll position; the Resize
''' and Scroll handlers rerun this. The last drawn routing is cached in stMemory so that unforced
''' redraws can be skipped when gMemory(0) has not changed.
''' </summary>
Public Class frmLEDView
    ''' <summary>
    ''' Pixel size of every cell, used both as column width and row height; LedResize also uses it
    ''' as the gap below the grid and as extra grid height.
    ''' </summary>
    Private Const ColumnWidth As Integer = 10


    ''' <summary>
    ''' Copy of the gMemory(0) routing as last drawn by DisplayChannelSelect; DisplayChannelSelect
    ''' compares against it to decide whether a redraw is needed. DisplayChannelRow does not update
    ''' it.
    ''' </summary>
    Dim stMemory As tagMemory
    ''' <summary>
    ''' 0 while Load runs and 2 once it has finished. LedResize returns at once and OK does nothing
    ''' until it is 2, so layout work during loading is skipped.
    ''' </summary>
    Private LoadFlag As Integer

    ''' <summary>
    ''' Primary screen size, read once in Load; only the 64-channel branch uses it, to pick a fixed
    ''' window size or set the fit flags.
    ''' </summary>
    Dim stHeight As Integer
    Dim stWidth As Integer
    ''' <summary>
    ''' Set in Load for 64-channel models that have no saved width (stHFlag) or no saved height
    ''' (stVFlag) on a screen no larger than 1024 wide or 768 tall. If either flag is set, LedResize
    ''' sizes the grid from the panel instead of from the channel counts.
    ''' </summary>
    Dim stHFlag As Boolean
    Dim stVFlag As Boolean

    ''' <summary>
    ''' Clears the open flag that Load sets to True at its end, so other code sees the view as
    ''' closed once the form is gone.
    ''' </summary>
    Private Sub frmLEDView_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gfrmLedView = False

    End Sub


    Private Sub frmLEDView_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        stMemory = New tagMemory
        stHFlag = False
        stVFlag = False
        LoadFlag = 0

        stHeight = Screen.PrimaryScreen.Bounds.Height
        stWidth = Screen.PrimaryScreen.Bounds.Width
        ' Hidden while the size, position and grid are set up, and shown again after the first
        ' draw.
        Visible = False

        ' -9999 means no saved value; the OK button writes it back so that the next opening uses
        ' the default position.
        If gfrmLedViewTop <> -9999 Then Top = gfrmLedViewTop
        If gfrmLedViewLeft <> -9999 Then Left = gfrmLedViewLeft


        ' -1 in every output marks the cache as not yet drawn; the DisplayChannelSelect(True) call
        ' below redraws anyway and then overwrites these values.
        For i = 0 To gOutputChannelMax - 1
            stMemory.Output(i).Video = -1
            stMemory.Output(i).Audio = -1
        Next


        ' Anchoring to all four sides makes pnlLED grow and shrink with the form, and each change
        ' raises pnlLED.Resize, which reruns LedResize.
        Me.pnlLED.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right,
                    System.Windows.Forms.AnchorStyles)

        ' InStr returns the match position or 0. Non-64 models get a grid width 30 px short of the
        ' panel edge here; LedResize replaces it with a width based on the channel count once
        ' LoadFlag is 2.
        If Not (InStr(stGIVMachineName, "DALSAVEL-64") <> 0 Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0) Then
            grdLed.Width = pnlLED.Width - (grdLed.Left + 30)
        End If

        ' The first matching branch wins. Or between the two InStr results is a bitwise Integer
        ' Or, and any nonzero result counts as True, so a match in either text selects the branch.
        If InStr(stGIVMachineName, "DALSAVEL-16") Or InStr(stGIVMachineName, "DALSAVEL-S16") Then
            Me.Width = 300
            Me.Height = 340
        ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Or InStr(stGIVMachineName, "DALSAVEL-S32") Then
            ' Only the width is set for 32-channel models; the height stays as designed.
            Me.Width = 480

        ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Or InStr(stGIVMachineName, "DALSAVEL-S64") Then

            ' A saved width takes priority. Otherwise a screen wider than 1024 gets 768, and a
            ' smaller screen keeps the designed width and sets stHFlag. For example, a 1024x768
            ' screen with nothing saved sets both stHFlag and stVFlag.
            If Not gfrmLedViewWidth = -9999 Then
                Me.Width = gfrmLedViewWidth
            ElseIf stWidth > 1024 Then
                Me.Width = 768
            Else
                stHFlag = True
            End If

            If gfrmLedViewHeight <> -9999 Then
                Me.Height = gfrmLedViewHeight
            ElseIf stHeight > 768 Then
                Me.Height = 800
            Else
                stVFlag = True
            End If

            ' The saved window state is restored only for 64-channel models.
            If Not gfrmLedViewWindowState = -9999 Then
                Me.WindowState = gfrmLedViewWindowState
            End If

        ElseIf InStr(stGIVMachineName, "DALSAVEL-08") Or InStr(stGIVMachineName, "DALSAVEL-S08") Then
            Me.Width = 260
            Me.Height = 290

        Else
            ' Model text that matches no branch is sized like the 32-channel model.
            Me.Width = 480
        End If



        ' Must run before the first draw, because DisplayChannelSelect does nothing while the grid
        ' has no rows or columns. The LedResize call inside LoadGridLed returns early here because
        ' LoadFlag is still 0.
        LoadGridLed()

        'Display Update
        DisplayChannelSelect(True)

        Visible = True
        gfrmLedView = True
        ' LoadFlag is set before LedResize so that the layout pass actually runs. MinimumSize is
        ' fixed to the chosen size, so the user can enlarge the window but not shrink it below its
        ' starting size.
        LoadFlag = 2
        Me.MinimumSize = Me.Size
        LedResize()

    End Sub

    ''' <summary>
    ''' Repaints only output row pCh (1-based), using the same marking rules as DisplayChannelSelect
    ''' but without the BoadSetFlag check and without updating stMemory. For example, video 3 and
    ''' audio 5 put image 2 at column index 2 and image 3 at column index 4, while video 3 and audio
    ''' 3 put image 1 at column index 2 only. Any exception, such as pCh outside the grid, is
    ''' written to the console, and the form is still refreshed.
    ''' </summary>
    Public Sub DisplayChannelRow(ByVal pCh As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim bWork As Boolean

        Try
            j = pCh - 1
            'Clear
            For i = 0 To grdLed.Columns.Count - 1
                ' Clears the whole row, hidden columns included, before marking, so a previous
                ' route leaves no stale image.
                grdLed(i, j).Value = ImageList1.Images(0)
            Next i

            bWork = False
            'Analyze
            If (gMemory(0).Output(j).Video > 0) And (gMemory(0).Output(j).Video <= gInputChannelMax) Then
                i = gMemory(0).Output(j).Video
                If i > 0 Then
                    If gMemory(0).Output(j).Video = gMemory(0).Output(j).Audio Then
                        grdLed(i - 1, j).Value = ImageList1.Images(1)
                        ' bWork records that video and audio share this cell, so no separate audio
                        ' mark is added.
                        bWork = True
                    ElseIf gMemory(0).Output(j).Video <> gMemory(0).Output(j).Audio Then
                        grdLed(i - 1, j).Value = ImageList1.Images(2)
                    End If
                End If
            End If

            If Not bWork Then
                ' Audio gets its own mark when it differs from video, or when video is not in the
                ' range 1 to gInputChannelMax.
                If (gMemory(0).Output(j).Audio >= 1) And (gMemory(0).Output(j).Audio <= gInputChannelMax) Then
                    i = gMemory(0).Output(j).Audio
                    If i > 0 Then
                        grdLed(i - 1, j).Value = ImageList1.Images(3)
                        bWork = True
                    End If
                End If
            End If

            ' Runs last, so a crosspoint that mChkInOutCh rejects shows image 5 even if it holds a
            ' route mark.
            For i = 0 To gInputChannelMax - 1
                If Not mChkInOutCh(i + 1, j + 1) Then

                    grdLed(i, j).Value = ImageList1.Images(5)

                End If
            Next i

        Catch Ex As Exception
            Console.WriteLine(Ex.Message)
        End Try


        Me.Refresh()
        ' Processes pending messages so the new images appear while the caller is still running.
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Rebuilds grdLed as a fixed 64x64 grid of ColumnWidth-square image cells, then hides rows
    ''' beyond gOutputChannelMax and columns beyond gInputChannelMax. Cell (column i, row j)
    ''' therefore always means input i+1 to output j+1, whatever the channel counts. It then hides
    ''' ruler labels by model and places them along the grid. Exceptions are written to the console
    ''' and swallowed.
    ''' </summary>
    Public Sub LoadGridLed()
        Dim i As Integer
        Dim j As Integer
        Dim tmpWidth As Integer
        Dim tmpHeigth As Integer
        Dim IMG As DataGridViewImageColumn

        Try

            tmpWidth = 0

            If grdLed.Columns.Count <> 0 Then
                ' Columns are removed from the last to the first so that each RemoveAt index is
                ' still valid.
                For j = grdLed.Columns.Count - 1 To 0 Step -1
                    grdLed.Columns.RemoveAt(j)
                Next j
            End If

            grdLed.Rows.Clear()

            For j = 0 To 63     '64
                IMG = New DataGridViewImageColumn
                IMG.HeaderText = ""
                IMG.Width = ColumnWidth
                IMG.ImageLayout = DataGridViewImageCellLayout.Stretch
                IMG.ReadOnly = True
                IMG.SortMode = DataGridViewColumnSortMode.NotSortable
                IMG.Resizable = DataGridViewTriState.NotSet
                grdLed.Columns.Add(IMG)

            Next j


            For j = 0 To 63
                grdLed.Rows.Add()
            Next j


            For j = 0 To grdLed.RowCount - 1
                grdLed.Rows.Item(j).Resizable = DataGridViewTriState.False
                grdLed.Rows.Item(j).Height = ColumnWidth
            Next j


            ' Rows past the output count stay in the grid but are hidden, so index-based code
            ' elsewhere can still address them.
            For i = 0 To 63
                If i < gOutputChannelMax Then
                    grdLed.Rows.Item(i).Visible = True
                Else
                    grdLed.Rows.Item(i).Visible = False
                End If
            Next i

            For j = 0 To 63
                If j < gInputChannelMax Then
                    grdLed.Columns.Item(j).Visible = True
                Else
                    grdLed.Columns.Item(j).Visible = False
                End If
            Next j

            grdLed.RowHeadersVisible = False
            grdLed.ColumnHeadersVisible = False

            ' The 64 branch is intentionally empty, so every label stays visible for that model.
            If InStr(stGIVMachineName, "DALSAVEL-16") Or InStr(stGIVMachineName, "DALSAVEL-S16") Then
                Me.lblIN20.Visible = False
                Me.lblIN25.Visible = False
                Me.lblIN30.Visible = False
                Me.lblIN35.Visible = False
                Me.lblIN40.Visible = False
                Me.lblIN45.Visible = False
                Me.lblIN50.Visible = False
                Me.lblIN55.Visible = False
                Me.lblIN60.Visible = False
                Me.lblOut20.Visible = False
                Me.lblOut25.Visible = False
                Me.lblOut30.Visible = False
                Me.lblOut35.Visible = False
                Me.lblOut40.Visible = False
                Me.lblOut45.Visible = False
                Me.lblOut50.Visible = False
                Me.lblOut55.Visible = False
                Me.lblOut60.Visible = False
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Or InStr(stGIVMachineName, "DALSAVEL-S32") Then
                Me.lblIN35.Visible = False
                Me.lblIN40.Visible = False
                Me.lblIN45.Visible = False
                Me.lblIN50.Visible = False
                Me.lblIN55.Visible = False
                Me.lblIN60.Visible = False
                Me.lblOut35.Visible = False
                Me.lblOut40.Visible = False
                Me.lblOut45.Visible = False
                Me.lblOut50.Visible = False
                Me.lblOut55.Visible = False
                Me.lblOut60.Visible = False

            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Or InStr(stGIVMachineName, "DALSAVEL-S64") Then
            ElseIf InStr(stGIVMachineName, "DALSAVEL-08") Or InStr(stGIVMachineName, "DALSAVEL-S08") Then
                Me.lblIN10.Visible = False
                Me.lblIN15.Visible = False
                Me.lblIN20.Visible = False
                Me.lblIN25.Visible = False
                Me.lblIN30.Visible = False
                Me.lblIN35.Visible = False
                Me.lblIN40.Visible = False
                Me.lblIN45.Visible = False
                Me.lblIN50.Visible = False
                Me.lblIN55.Visible = False
                Me.lblIN60.Visible = False
                Me.lblOut10.Visible = False
                Me.lblOut15.Visible = False
                Me.lblOut20.Visible = False
                Me.lblOut25.Visible = False
                Me.lblOut30.Visible = False
                Me.lblOut35.Visible = False
                Me.lblOut40.Visible = False
                Me.lblOut45.Visible = False
                Me.lblOut50.Visible = False
                Me.lblOut55.Visible = False
                Me.lblOut60.Visible = False
            End If

            ' Every ruler label copies the size of lblIN10 or lblOut10, and each one is lined up
            ' on the same row (inputs) or the same column (outputs).
            Me.lblIN15.Size = Me.lblIN10.Size
            Me.lblIN20.Size = Me.lblIN10.Size
            Me.lblIN25.Size = Me.lblIN10.Size
            Me.lblIN30.Size = Me.lblIN10.Size
            Me.lblIN35.Size = Me.lblIN10.Size
            Me.lblIN40.Size = Me.lblIN10.Size
            Me.lblIN45.Size = Me.lblIN10.Size
            Me.lblIN50.Size = Me.lblIN10.Size
            Me.lblIN55.Size = Me.lblIN10.Size
            Me.lblIN60.Size = Me.lblIN10.Size

            Me.lblIN15.Top = Me.lblIN10.Top
            Me.lblIN20.Top = Me.lblIN10.Top
            Me.lblIN25.Top = Me.lblIN10.Top
            Me.lblIN30.Top = Me.lblIN10.Top
            Me.lblIN35.Top = Me.lblIN10.Top
            Me.lblIN40.Top = Me.lblIN10.Top
            Me.lblIN45.Top = Me.lblIN10.Top
            Me.lblIN50.Top = Me.lblIN10.Top
            Me.lblIN55.Top = Me.lblIN10.Top
            Me.lblIN60.Top = Me.lblIN10.Top

            Me.lblOut15.Size = Me.lblOut10.Size
            Me.lblOut20.Size = Me.lblOut10.Size
            Me.lblOut25.Size = Me.lblOut10.Size
            Me.lblOut30.Size = Me.lblOut10.Size
            Me.lblOut35.Size = Me.lblOut10.Size
            Me.lblOut40.Size = Me.lblOut10.Size
            Me.lblOut45.Size = Me.lblOut10.Size
            Me.lblOut50.Size = Me.lblOut10.Size
            Me.lblOut55.Size = Me.lblOut10.Size
            Me.lblOut60.Size = Me.lblOut10.Size

            Me.lblOut15.Left = Me.lblOut10.Left
            Me.lblOut20.Left = Me.lblOut10.Left
            Me.lblOut25.Left = Me.lblOut10.Left
            Me.lblOut30.Left = Me.lblOut10.Left
            Me.lblOut35.Left = Me.lblOut10.Left
            Me.lblOut40.Left = Me.lblOut10.Left
            Me.lblOut45.Left = Me.lblOut10.Left
            Me.lblOut50.Left = Me.lblOut10.Left
            Me.lblOut55.Left = Me.lblOut10.Left
            Me.lblOut60.Left = Me.lblOut10.Left

            'Set Ruler
            tmpWidth = grdLed.Columns(0).Width
            ' Label n is placed at grdLed.Left + ColumnWidth*(n-1), which is the left edge of
            ' column n. For example, with grdLed.Left = 40, lblIN5 goes to 40-10+50 = 80, where
            ' column index 4 starts.
            Me.lblIN5.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5)
            Me.lblIN10.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 2)
            Me.lblIN15.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 3)
            Me.lblIN20.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 4)
            Me.lblIN25.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 5)
            Me.lblIN30.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 6)
            Me.lblIN35.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 7)
            Me.lblIN40.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 8)
            Me.lblIN45.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 9)
            Me.lblIN50.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 10)
            Me.lblIN55.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 11)
            Me.lblIN60.Left = grdLed.Left - tmpWidth + (grdLed.Columns(0).Width * 5 * 12)

            ' 10*1.2 gives 12, so each output label sits 2 px above its row. For example, with
            ' grdLed.Top = 50, lblOut5 goes to 50-12+50 = 88, while row 5 starts at 90.
            tmpHeigth = grdLed.Rows(0).Height * 1.2
            Me.lblOut5.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5)
            Me.lblOut10.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 2)
            Me.lblOut15.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 3)
            Me.lblOut20.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 4)
            Me.lblOut25.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 5)
            Me.lblOut30.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 6)
            Me.lblOut35.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 7)
            Me.lblOut40.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 8)
            Me.lblOut45.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 9)
            Me.lblOut50.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 10)
            Me.lblOut55.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 11)
            Me.lblOut60.Top = grdLed.Top - tmpHeigth + (grdLed.Rows(0).Height * 5 * 12)


            ' This call does nothing while LoadFlag is not 2, for example during Load.
            LedResize()

        Catch Ex As Exception
            Console.WriteLine(Ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Sizes grdLed to its channels or to the panel, places pnlSwitchingMode under it, and hides
    ''' ruler labels that would fall past the grid edges or do not apply to the model. It then
    ''' renumbers the rulers. It only works once LoadFlag is 2.
    ''' </summary>
    Private Sub LedResize()

        Dim i As Integer
        Dim tmpBottom As Integer


        Try
            If LoadFlag <> 2 Then Exit Sub

            If InStr(stGIVMachineName, "DALSAVEL-16") Or InStr(stGIVMachineName, "DALSAVEL-S16") Then
                ' Channel-count width plus 3 px. For example, 16 inputs give 10*16+3 = 163.
                grdLed.Width = grdLed.Columns(1).Width * gInputChannelMax + 3

            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Or InStr(stGIVMachineName, "DALSAVEL-S32") Then
                grdLed.Width = grdLed.Columns(1).Width * gInputChannelMax + 3

            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Or InStr(stGIVMachineName, "DALSAVEL-S64") Then

                If stHFlag Or stVFlag Then
                    ' In fit mode the grid is as wide as the panel allows, less the grid's left
                    ' offset and an 80 px margin, capped at one column more than there are inputs.
                    ' For example, a 600 px panel with grdLed.Left = 40 gives (600-40-80)/10 = 48
                    ' and a width of 490. This can show fewer columns than there are inputs, and
                    ' the ruler numbers then follow grdLed_Scroll.
                    i = (pnlLED.Width - grdLed.Left - 80) / grdLed.Columns(0).Width
                    If i > (gInputChannelMax + 1) Then
                        i = gInputChannelMax + 1
                    End If
                    grdLed.Width = ((i + 1) * grdLed.Columns(0).Width)
                Else
                    grdLed.Width = grdLed.Columns(1).Width * gInputChannelMax + 3

                End If
            Else
                grdLed.Width = grdLed.Columns(1).Width * gInputChannelMax + 3
            End If


            If InStr(stGIVMachineName, "DALSAVEL-16") Or InStr(stGIVMachineName, "DALSAVEL-S16") Then
                grdLed.Height = grdLed.Rows(1).Height * gOutputChannelMax + 3

            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Or InStr(stGIVMachineName, "DALSAVEL-S32") Then
                grdLed.Height = grdLed.Rows(1).Height * gOutputChannelMax + 3

            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Or InStr(stGIVMachineName, "DALSAVEL-S64") Then
                If stVFlag Or stHFlag Then

                    ' Same idea vertically, leaving room for pnlSwitchingMode and a 40 px margin.
                    ' For example, a 700 px panel, a 60 px mode panel and grdLed.Top = 50 give 55
                    ' rows, so the height is 550+10 = 560.
                    i = (pnlLED.Height - pnlSwitchingMode.Height - grdLed.Top - 40) / grdLed.Rows(0).Height
                    If i > (gOutputChannelMax + 1) Then
                        i = gOutputChannelMax + 1
                    End If
                    grdLed.Height = (grdLed.Rows(0).Height * i) + ColumnWidth

                Else
                    grdLed.Height = grdLed.Rows(1).Height * gOutputChannelMax + 3

                End If
            Else
                grdLed.Height = grdLed.Rows(1).Height * gOutputChannelMax + 3

            End If



            ' Puts the mode panel one ColumnWidth below the grid and centres it horizontally,
            ' assuming a 188 px width. For example, a 490 px grid at Left 40 gives 40+151 = 191.
            pnlSwitchingMode.Top = grdLed.Top + grdLed.Height + ColumnWidth
            pnlSwitchingMode.Left = grdLed.Left + ((grdLed.Width - 188) / 2)

            Console.Write("pnlSwitchingMode.Left=" & pnlSwitchingMode.Left & _
                            " grdLed.Width=" & grdLed.Width & _
                            " pnlSwitchingMode.Width=" & pnlSwitchingMode.Width & vbCrLf)

            ' Output labels 20 to 60 are hidden when their top comes within 25 px of the grid
            ' bottom, so no number is drawn beside or below the last visible row. For example, a
            ' grid at Top 50 with height 163 ends at 213, and lblOut20 at 238 is hidden. Labels 1
            ' to 15 are never checked here.
            tmpBottom = 25

            If lblOut20.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut20.Visible = False
            Else
                lblOut20.Visible = True
            End If
            If lblOut25.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut25.Visible = False
            Else
                lblOut25.Visible = True
            End If
            If lblOut30.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut30.Visible = False
            Else
                lblOut30.Visible = True
            End If
            If lblOut35.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut35.Visible = False
            Else
                lblOut35.Visible = True
            End If
            If lblOut40.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut40.Visible = False
            Else
                lblOut40.Visible = True
            End If
            If lblOut45.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut45.Visible = False
            Else
                lblOut45.Visible = True
            End If
            If lblOut50.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut50.Visible = False
            Else
                lblOut50.Visible = True
            End If
            If lblOut55.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut55.Visible = False
            Else
                lblOut55.Visible = True
            End If
            If lblOut60.Top + tmpBottom >= grdLed.Top + grdLed.Height Then
                lblOut60.Visible = False
            Else
                lblOut60.Visible = True
            End If


            ' Input labels 35 to 60 are hidden when the grid's right edge is at or left of the
            ' label's left edge plus 25 px.
            tmpBottom = 25

            If grdLed.Left + grdLed.Width <= lblIN35.Left + tmpBottom Then
                lblIN35.Visible = False
            Else
                lblIN35.Visible = True
            End If
            If grdLed.Left + grdLed.Width <= lblIN40.Left + tmpBottom Then
                lblIN40.Visible = False
            Else
                lblIN40.Visible = True
            End If
            If grdLed.Left + grdLed.Width <= lblIN45.Left + tmpBottom Then
                lblIN45.Visible = False
            Else
                lblIN45.Visible = True
            End If
            If grdLed.Left + grdLed.Width <= lblIN50.Left + tmpBottom Then
                lblIN50.Visible = False
            Else
                lblIN50.Visible = True
            End If
            If grdLed.Left + grdLed.Width <= lblIN55.Left + tmpBottom Then
                lblIN55.Visible = False
            Else
                lblIN55.Visible = True
            End If
            If grdLed.Left + grdLed.Width <= lblIN60.Left + tmpBottom Then
                lblIN60.Visible = False
            Else
                lblIN60.Visible = True
            End If

            ' The model rules run after the geometry checks and override them, so a 16-channel
            ' model never shows labels 20 and above even when there is room. The 08 names have no
            ' branch of their own here and fall into Else.
            If InStr(stGIVMachineName, "DALSAVEL-16") Or InStr(stGIVMachineName, "DALSAVEL-S16") Then
                lblIN20.Visible = False
                lblIN25.Visible = False
                lblIN30.Visible = False
                lblIN35.Visible = False
                lblIN40.Visible = False
                lblIN45.Visible = False
                lblIN50.Visible = False
                lblIN55.Visible = False
                lblIN60.Visible = False
                lblOut20.Visible = False
                lblOut25.Visible = False
                lblOut30.Visible = False
                lblOut35.Visible = False
                lblOut40.Visible = False
                lblOut45.Visible = False
                lblOut50.Visible = False
                lblOut55.Visible = False
                lblOut60.Visible = False
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Or InStr(stGIVMachineName, "DALSAVEL-S32") Then
                lblIN35.Visible = False
                lblIN40.Visible = False
                lblIN45.Visible = False
                lblIN50.Visible = False
                lblIN55.Visible = False
                lblIN60.Visible = False
                lblOut35.Visible = False
                lblOut40.Visible = False
                lblOut45.Visible = False
                lblOut50.Visible = False
                lblOut55.Visible = False
                lblOut60.Visible = False

            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Or InStr(stGIVMachineName, "DALSAVEL-S64") Then
            Else
                lblIN35.Visible = False
                lblIN40.Visible = False
                lblIN45.Visible = False
                lblIN50.Visible = False
                lblIN55.Visible = False
                lblIN60.Visible = False
                lblOut35.Visible = False
                lblOut40.Visible = False
                lblOut45.Visible = False
                lblOut50.Visible = False
                lblOut55.Visible = False
                lblOut60.Visible = False
            End If

            LedFirstDisplayedScrollingRowIndex()

        Catch Ex As Exception
            Console.WriteLine(Ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Redraws the whole grid from gMemory(0). It runs only after loading or when pMust is True,
    ''' and only once the grid has rows and columns. An unforced call returns early if no output's
    ''' video or audio differs from stMemory. Route marks are drawn first, then mChkInOutCh and
    ''' BoadSetFlag overwrite unavailable cells with image 5, so those cells never show a route.
    ''' </summary>
    Public Sub DisplayChannelSelect(ByVal pMust As Boolean)
        Dim i As Integer
        Dim j As Integer
        Dim bWork As Boolean
        Dim flag As Boolean
        Dim Busy As Boolean

        If LoadFlag = 2 Or pMust Then
            If grdLed.RowCount <> 0 Then
                If grdLed.Columns.Count <> 0 Then

                    Try

                        bWork = False
                        For i = 0 To gOutputChannelMax - 1
                            If (gMemory(0).Output(i).Video = stMemory.Output(i).Video) = False Or (gMemory(0).Output(i).Audio = stMemory.Output(i).Audio) = False Then
                                bWork = True
                                Exit For
                            End If
                        Next i

                        If (pMust = False) And (bWork = False) Then
                            Exit Sub
                        End If

                        ' Checks gBusyFlag up to 4097 times without waiting, and continues whether
                        ' or not it reached 0.
                        For i = 0 To 4096
                            If gBusyFlag = 0 Then Exit For
                        Next i

                        ' The previous busy value is saved and restored after drawing, on the
                        ' error path too, while the flag is held at 1 during the redraw.
                        Busy = gBusyFlag

                        gBusyFlag = 1

                        ' The cache is updated before drawing, so the next unforced call compares
                        ' against the state being drawn now.
                        For i = 0 To gOutputChannelMax - 1
                            stMemory.Output(i).Video = gMemory(0).Output(i).Video
                            stMemory.Output(i).Audio = gMemory(0).Output(i).Audio
                        Next i


                        'Clear
                        For j = 0 To grdLed.RowCount - 1
                            For i = 0 To grdLed.Columns.Count - 1
                                grdLed(i, j).Value = ImageList1.Images(0)
                            Next i
                        Next j


                        'Analyze
                        For j = 0 To gOutputChannelMax - 1
                            flag = False
                            If (gMemory(0).Output(j).Video > 0) And (gMemory(0).Output(j).Video <= gInputChannelMax) Then
                                i = gMemory(0).Output(j).Video
                                If i > 0 Then
                                    If gMemory(0).Output(j).Video = gMemory(0).Output(j).Audio Then
                                        grdLed(i - 1, j).Value = ImageList1.Images(1)
                                        flag = True
                                    ElseIf gMemory(0).Output(j).Video <> gMemory(0).Output(j).Audio Then
                                        grdLed(i - 1, j).Value = ImageList1.Images(2)
                                    End If
                                End If
                            End If

                            If flag = False Then
                                If (gMemory(0).Output(j).Audio >= 1) And (gMemory(0).Output(j).Audio <= gInputChannelMax) Then
                                    i = gMemory(0).Output(j).Audio
                                    If i > 0 Then
                                        grdLed(i - 1, j).Value = ImageList1.Images(3)
                                        flag = True
                                    End If
                                End If
                            End If

                        Next j


                        For j = 0 To gOutputChannelMax - 1
                            For i = 0 To gInputChannelMax - 1
                                If Not mChkInOutCh(i + 1, j + 1) Then

                                    grdLed(i, j).Value = ImageList1.Images(5)

                                End If
                            Next i
                        Next j


                        For j = 0 To gOutputChannelMax - 1
                            For i = 0 To gInputChannelMax - 1
                                ' A false BoadSetFlag for output j+1 marks that whole row with
                                ' image 5.
                                If BoadSetFlag(j + 1) = False Then
                                    grdLed(i, j).Value = ImageList1.Images(5)
                                End If
                            Next i
                        Next j


                        gBusyFlag = Busy

                        Me.Refresh()
                        Application.DoEvents()


                    Catch ex As Exception

                        Console.WriteLine("DisplayChannelSelect Error = " & ex.Message)
                        gBusyFlag = Busy
                    End Try
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the ruler numbers from the first row and first column currently scrolled into view.
    ''' For example, when the first displayed row index is 10, lblOut1 shows 11 and lblOut5 shows
    ''' 15. tmpDiff ends up 0 in every branch. Exceptions are written to the console.
    ''' </summary>
    Private Sub LedFirstDisplayedScrollingRowIndex()
        Dim tmpDiff As Integer

        Try
            tmpDiff = 0

            If InStr(stGIVMachineName, "DALSAVEL-16") Then
                tmpDiff = 0
            ElseIf InStr(stGIVMachineName, "DALSAVEL-16") Then
                tmpDiff = 0
            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Then
                tmpDiff = 0
            End If

            lblOut1.Text = (grdLed.FirstDisplayedScrollingRowIndex + 1 + tmpDiff).ToString
            lblOut5.Text = (grdLed.FirstDisplayedScrollingRowIndex + 5 + tmpDiff).ToString
            lblOut10.Text = (grdLed.FirstDisplayedScrollingRowIndex + 10 + tmpDiff).ToString
            lblOut15.Text = (grdLed.FirstDisplayedScrollingRowIndex + 15 + tmpDiff).ToString
            lblOut20.Text = (grdLed.FirstDisplayedScrollingRowIndex + 20 + tmpDiff).ToString
            lblOut25.Text = (grdLed.FirstDisplayedScrollingRowIndex + 25 + tmpDiff).ToString
            lblOut30.Text = (grdLed.FirstDisplayedScrollingRowIndex + 30 + tmpDiff).ToString
            lblOut35.Text = (grdLed.FirstDisplayedScrollingRowIndex + 35 + tmpDiff).ToString
            lblOut40.Text = (grdLed.FirstDisplayedScrollingRowIndex + 40 + tmpDiff).ToString
            lblOut45.Text = (grdLed.FirstDisplayedScrollingRowIndex + 45 + tmpDiff).ToString
            lblOut50.Text = (grdLed.FirstDisplayedScrollingRowIndex + 50 + tmpDiff).ToString
            lblOut55.Text = (grdLed.FirstDisplayedScrollingRowIndex + 55 + tmpDiff).ToString
            lblOut60.Text = (grdLed.FirstDisplayedScrollingRowIndex + 60 + tmpDiff).ToString

            lblIN1.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 1 + tmpDiff).ToString
            lblIN5.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 5 + tmpDiff).ToString
            lblIN10.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 10 + tmpDiff).ToString
            lblIN15.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 15 + tmpDiff).ToString
            lblIN20.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 20 + tmpDiff).ToString
            lblIN25.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 25 + tmpDiff).ToString
            lblIN30.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 30 + tmpDiff).ToString
            lblIN35.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 35 + tmpDiff).ToString
            lblIN40.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 40 + tmpDiff).ToString
            lblIN45.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 45 + tmpDiff).ToString
            lblIN50.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 50 + tmpDiff).ToString
            lblIN55.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 55 + tmpDiff).ToString
            lblIN60.Text = (grdLed.FirstDisplayedScrollingColumnIndex + 60 + tmpDiff).ToString

        Catch Ex As Exception
            Console.WriteLine(Ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Any change of panel size reruns the full layout pass.
    ''' </summary>
    Private Sub pnlLED_Resize(sender As Object, e As EventArgs) Handles pnlLED.Resize

        LedResize()

    End Sub

    ''' <summary>
    ''' Works only after loading has finished. It clears all saved geometry to -9999 so the next
    ''' opening falls back to the default layout, then closes the form; Disposed then clears
    ''' gfrmLedView.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag = 2 Then
            gfrmLedViewTop = -9999
            gfrmLedViewLeft = -9999
            gfrmLedViewWidth = -9999
            gfrmLedViewHeight = -9999
            gfrmLedViewWindowState = -9999

            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Scrolling changes the first displayed row and column, so the ruler numbers are recomputed.
    ''' </summary>
    Private Sub grdLed_Scroll(sender As Object, e As ScrollEventArgs) Handles grdLed.Scroll

        LedFirstDisplayedScrollingRowIndex()

    End Sub
End Class

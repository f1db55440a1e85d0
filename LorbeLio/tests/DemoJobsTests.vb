' Demo-mode jobs of the Tools and Settings menus, each through the program's own forms.
Public Class DemoJobsTests

    <Fact>
    Public Sub NamesRenameTitleInputOutputAndMemoryButton()
        ' Ui.Run runs the body on the UI thread. Every test here first reaches the main window in
        ' demo mode through OpenDemo.
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   ' The handler is registered before the menu click that shows the dialog. It
                   ' fills the grids by row index, so row 0 is channel 1 and row 1 is channel 2.
                   OnForm(Of frmName)(Sub(n)
                                          n.txTitle.Text = "Studio A"
                                          n.grdInName.Rows(0).Cells(1).Value = "Camera 1"
                                          n.grdOutName.Rows(1).Cells(1).Value = "Monitor 2"
                                          ' Cell 1 of a memory row switches that memory's name on.
                                          ' Cell 2 holds its first caption line, which the main
                                          ' window's first memory button shows as pString1.
                                          n.grdMemoryName.Rows(0).Cells(1).Value = True
                                          n.grdMemoryName.Rows(0).Cells(2).Value = "Morning"
                                          n.OK_Button.PerformClick()
                                      End Sub)
                   f.ToolStripMenuName.PerformClick()
                   ' Selecting input 1 and output 2 makes the labels show the names typed into
                   ' input row 0 and output row 1.
                   f.numIN1.Value = 1 : f.numOUT1.Value = 2
                   Assert.Equal({"Studio A", "Camera 1", "Monitor 2", "Morning"}, {f.Text, f.lblIN.Text, f.lblOUT.Text, f.UserBtn1.pString1})
               End Sub)
    End Sub

    <Fact>
    Public Sub MemoryButtonShowsBothCaptionLines()
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   OnForm(Of frmName)(Sub(n)
                                          n.grdMemoryName.Rows(0).Cells(2).Value = "Morning"
                                          n.grdMemoryName.Rows(0).Cells(3).Value = "Studio"
                                          n.OK_Button.PerformClick()
                                      End Sub)
                   f.ToolStripMenuName.PerformClick()
                   Dim b = f.UserBtn1
                   ' The inner button face must lie wholly inside the user control, or part of the
                   ' caption would be clipped.
                   Assert.True(b.ClientRectangle.Contains(b.button.Bounds))
                   Using bmp As New Drawing.Bitmap(b.button.Width, b.button.Height)
                       b.button.DrawToBitmap(bmp, b.button.ClientRectangle)
                       ' Rows of the button face with dark text pixels; each caption line is one run of them.
                       Dim ink = Enumerable.Range(3, bmp.Height - 6).Select(Function(y) Enumerable.Range(4, bmp.Width - 8).Any(Function(x) bmp.GetPixel(x, y).GetBrightness() < 0.4)).ToList()
                       ' A run starts where a row is dark and the row above it is not. For ink =
                       ' F,T,T,F,T the runs start at 1 and 4, which gives the 2 expected.
                       Assert.Equal(2, ink.Where(Function(dark, i) dark AndAlso (i = 0 OrElse Not ink(i - 1))).Count())
                   End Using
                   Dim buttons = f.pnlLoadPresetMemory.Controls.OfType(Of UserButtonEx).Select(Function(u) u.Bounds).ToList()
                   ' For each memory button, no other button rectangle may intersect it.
                   Assert.DoesNotContain(buttons, Function(r) buttons.Any(Function(o) o <> r AndAlso o.IntersectsWith(r)))
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsHideAndShowMenusToolbarAndPanels()
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   ' This turns off the connection toolbar button and the preset memory panel,
                   ' turns on the LED option and turns on switching mode.
                   OnForm(Of frmOptions)(Sub(o)
                                             o.chkTConnect.Checked = False
                                             o.chkMTLoadPresetMemory.Checked = False
                                             o.chkMTLed.Checked = True
                                             o.chkSwitchingMode.Checked = True
                                             o.btnOK.PerformClick()
                                         End Sub)
                   f.ToolStripMenuOption.PerformClick()
                   ' After OK, the basic settings menu item, the connection toolbar button and the
                   ' preset panel are all hidden, while the switching-mode group shows.
                   Assert.False(f.基本設定CToolStripMenuItem1.Available)
                   Assert.False(f.ToolStripTConnect.Available)
                   Assert.False(f.pnlLoadPresetMemory.Visible)
                   Assert.True(f.grpSwitchingMode.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub InitializeRestoresDefaultNamesAndOptions()
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   ' The shared name and option arrays are written directly and then applied to
                   ' the window with DisplayMe. This gives Initialize something to restore.
                   stName(0) = "Studio A" : stName(1) = "Camera 1" : stCheck(0) = False : stCheck(2) = False
                   f.DisplayMe()
                   ' Two OK answers are queued for the message boxes that Initialize shows.
                   Answer(DialogResult.OK, DialogResult.OK)
                   f.ToolStripInitalize.PerformClick()
                   f.numIN1.Value = 1
                   ' After Initialize, the title and the input label fall back to the resource
                   ' defaults, with the channel number appended to STR_IN.
                   Assert.Equal({Global.LorbeLio.My.Resources.STR_MAIN_PANEL, Global.LorbeLio.My.Resources.STR_IN & "1"}, {f.Text, f.lblIN.Text})
                   Assert.True(f.grpAll.Visible)
                   Assert.True(f.ToolStripTConnect.Available)
               End Sub)
    End Sub

    ''' <summary>The connection dialog refuses a LAN port outside 1100 / 6000-6999 and stays open; a good port is stored with the serial format chosen.</summary>
    <Theory>
    <InlineData("2000", False)>
    <InlineData("6500", True)>
    Public Sub ConnectionChecksPortAndStoresSettings(port As String, accepted As Boolean)
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   Dim refused = False
                   OnForm(Of frmConnect)(Sub(c)
                                             c.cmbBps.SelectedIndex = 1 : c.cmbDataBit.SelectedIndex = 1 : c.cmbParity.Text = "Odd" : c.cmbStopBit.SelectedIndex = 0
                                             c.optTCP.Checked = True
                                             c.txIp1.Value = 127 : c.txIp2.Value = 0 : c.txIp3.Value = 0 : c.txIp4.Value = 1
                                             c.txPortNo.Text = port
                                             ' On refusal, a message box appears and the dialog
                                             ' stays open. The handler marks the refusal, answers
                                             ' OK, then queues a handler for this same dialog that
                                             ' cancels it, so the menu click can return.
                                             If Not accepted Then OnForm(AddressOf IsBox, Sub(b)
                                                                                             refused = True
                                                                                             b.DialogResult = DialogResult.OK
                                                                                             OnForm(Function(y) y Is c, Sub(y) c.Cancel_Button.PerformClick())
                                                                                         End Sub)
                                             c.OK_Button.PerformClick()
                                         End Sub)
                   ' The port is set to 1100 before the click, so a refused entry must leave
                   ' exactly that value behind.
                   stPortNo = 1100
                   f.基本設定CToolStripMenuItem1.PerformClick()
                   Assert.Equal(Not accepted, refused)
                   Assert.Equal(If(accepted, CLng(port), 1100L), stPortNo)
                   ' In a single-line If, both asserts after Then run only when the port was
                   ' accepted.
                   If accepted Then Assert.False(stConnectFlag) : Assert.Equal(14, stPortConfigNo)
               End Sub)
    End Sub

    ''' <summary>After Cancel (demo) and a later connect from Settings > Connection, the poll shows a route changed in the unit.</summary>
    <Fact>
    Public Sub LaterConnectPollsTheUnit()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim f = OpenDemo()
                       OnForm(Of frmConnect)(Sub(c)
                                                 c.optTCP.Checked = True
                                                 c.txIp1.Value = 127 : c.txIp2.Value = 0 : c.txIp3.Value = 0 : c.txIp4.Value = 1
                                                 c.txPortNo.Text = s.Port
                                                 c.OK_Button.PerformClick()
                                             End Sub)
                       f.基本設定CToolStripMenuItem1.PerformClick()
                       ' This changes a route in the unit after connecting, so only the window's
                       ' poll can bring it to the main grid as input 5 on output 1.
                       s.Ask("@SSW,5,1")
                       Dim routed = Global.LorbeLio.My.Resources.STR_IN & 5, sw = Stopwatch.StartNew()
                       ' Messages are pumped so the poll timer can run. The wait ends as soon as
                       ' the cell matches, or after 15 seconds, and the assert then reports the
                       ' result.
                       Do Until Cell(f, 1) = routed OrElse sw.ElapsedMilliseconds > 15000
                           Application.DoEvents()
                       Loop
                       Assert.Equal(routed, Cell(f, 1))
                   End Using
               End Sub)
    End Sub

    ''' <summary>F1-F3 choose what the next key only sets, and the keys taken do not reach the focused box.</summary>
    <Fact>
    Public Sub DemoKeysTakeOnlyTheNextKey()
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   ' The window's private KeyDown handler is called by name. The result tells
                   ' whether that key was kept from the focused box.
                   Dim taken = Function(k As Keys)
                                   Dim e As New KeyEventArgs(k)
                                   StandIn.Invoke(f, "frmMainPanel_KeyDown", f, e)
                                   Return e.SuppressKeyPress
                               End Function
                   ' And, not AndAlso, sends both keys even when the first is not taken. F1
                   ' followed by G leaves both spinners with a maximum of 16.
                   Assert.True(taken(Keys.F1) And taken(Keys.G))
                   Assert.Equal({16D, 16D}, {f.numIN1.Maximum, f.numOUT1.Maximum})
                   Assert.True(taken(Keys.F3) And taken(Keys.D4))
                   ' After F3 and 4 have set output wearing to 4, a further 2 is not taken and
                   ' leaves that value unchanged.
                   Assert.False(taken(Keys.D2))
                   Assert.Equal(4, gStatus.OutWearing(0))
               End Sub)
    End Sub

    ''' <summary>Settings > Exit closes the main window, which ends the program; the settings are then on disk.</summary>
    <Fact>
    Public Sub ExitEndsTheProgramAndSavesItsSettings()
        Ui.Run(Sub()
                   With Global.LorbeLio.My.MySettings.Default
                       ' ComPortNo 0 starts in demo mode once the connection dialog is cancelled.
                       ' SwitchingMode starts at 0 so the later saved 2 can only come from the
                       ' Audio click.
                       .ConnectFlag = True : .ComPortNo = 0 : .InitFlag = False : .FLAG4 = True : .SwitchingMode = 0
                   End With
                   Dim ended = False
                   OnForm(Of frmConnect)(Sub(c) c.Cancel_Button.PerformClick())
                   ' The first paint starts the poll timer after DisplayMe; acting earlier runs inside DisplayMe's DoEvents, where Mono loses the Exit's quit message.
                   OnForm(Function(x) TypeOf x Is frmMainPanel AndAlso CType(x, frmMainPanel).LoadFlag = 2 AndAlso CType(x, frmMainPanel).Timer1.Enabled,
                          Sub(x)
                              Dim f As frmMainPanel = x
                              f.btnAudio.PerformClick()
                              f.終了ToolStripMenuItem.PerformClick()
                              ' IsDisposed is read before the test's own Dispose, so only Exit can
                              ' make it True.
                              ended = f.IsDisposed
                              f.Dispose()   ' ends the run also when Exit did nothing
                          End Sub)
                   ' This runs the program's real startup and returns once the main window is
                   ' gone.
                   Global.LorbeLio.My.MyProject.Application.Run({})
                   With Global.LorbeLio.My.MySettings.Default
                       ' Reload reads the settings back from disk, so 2 here proves Exit saved
                       ' them. Reset then puts the defaults back for later tests.
                       .Reload()
                       Dim saved = .SwitchingMode
                       .Reset()
                       Assert.True(ended)
                       Assert.Equal(2, saved)
                   End With
               End Sub)
    End Sub

End Class

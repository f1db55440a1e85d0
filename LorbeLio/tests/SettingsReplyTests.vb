' Reply strings are fed to mCheckMessage and the globals it fills are read back: signal and
' monitor status, bitmap positions, timing, multi-window layout, and how edit forms treat -1 and
' -2. Later tests drive the settings forms against a StandIn unit opened from frmMainPanel. Every
' test works on shared globals, so each one sets the model, channel or fields it later reads.
' UseModel and Zeros prepare the reply tests. Job, EditThenList and Row serve the form jobs: a
' load fills the globals, a form changes them, and Row reads back what the unit now holds.
Imports System.Reflection

' Rules the settings jobs rest on: replies applied by mCheckMessage / mCheckMessageSettings.
Public Class SettingsReplyTests

    ''' <summary>
    ''' Puts the globals in a known state for one model and firmware version. The version gates read
    ''' stGIVMachineName and stGIVMachineVersion, and the new gInput, gOutput and gMemory(0) objects
    ''' keep values from an earlier test out of the result.
    ''' </summary>
    Private Shared Sub UseModel(name As String, version As String)
        stGIVMachineName = name
        stGIVMachineVersion = version
        gInputChannelMax = 32
        gOutputChannelMax = 32
        gInput = New tagInput
        gOutput = New tagOutput
        gMemory(0) = New tagMemory
    End Sub

    ''' <summary>
    ''' Returns count comma-separated values. When first is given it goes in front and only count -
    ''' 1 zeros follow, so first must end with its own comma. Zeros(32, "-1,") gives "-1," then 31
    ''' zeros, 32 values in all; Zeros(30) gives 30 zeros. When first is given, count must be at
    ''' least 1, or Repeat gets a negative count.
    ''' </summary>
    Private Shared Function Zeros(count As Integer, Optional first As String = "") As String
        Return first & String.Join(",", Enumerable.Repeat("0", count - If(first = "", 0, 1)))
    End Function

    <Theory>
    <InlineData("@GIS,3,0", "@GIS,3,0,H04C23", "H08|1920x1080p @ 59.94/60Hz|2.1CH 48kHz|True")>
    <InlineData("@GIS,3,0", "@GIS,3,0,-3", "NO SIGNAL|NO SIGNAL|NO AUDIO|False")>
    <InlineData("@GIS,3,0", "@GIS,3,0,-3,1", "old|old|old|True")>
    <InlineData("@GOS,3,0", "@GOS,3,0,02004", "HDCP SUPPORT|HDCP OK")>
    Public Sub SignalAndMonitorCodesFillOneChannel(sent As String, reply As String, expected As String)
        UseModel("DALSAVEL-S32", "1.10.00")
        ' Indexes 1 and 2 start as "old" with Signal True. The asserts can then show which index
        ' the reply wrote, and that the reply with an extra field ("-3,1") changed nothing.
        For i = 1 To 2
            gStatus.Input(i) = New tagInputStatus With {.Status1 = "old", .Status2 = "old", .Status3 = "old"}
            gStatus.Monitor(i) = New tagMonitorStatus With {.Status1 = "old", .Status2 = "old"}
            gInputTiming(i).Signal = True
        Next
        ' Only the reply is parsed; sent just picks which fields to compare. Channel 3 in the
        ' reply is expected at index 2.
        mCheckMessage(reply)
        Dim actual = If(sent.StartsWith("@GIS"),
            String.Join("|", gStatus.Input(2).Status1, gStatus.Input(2).Status2, gStatus.Input(2).Status3, gInputTiming(2).Signal),
            gStatus.Monitor(2).Status1 & "|" & gStatus.Monitor(2).Status2)
        Assert.Equal(expected, actual)
        ' Index 1 must keep "old", because a reply for one channel may touch only that channel.
        Assert.Equal("old", gStatus.Input(1).Status1)
        Assert.Equal("old", gStatus.Monitor(1).Status1)
    End Sub

    <Fact>
    Public Sub CodeListShorterThanACodeIsDecoded()
        UseModel("DALSAVEL-S32", "1.10.00")
        ' Seeded with "old", so a missing write fails the assert instead of matching a default.
        gStatus.Input(0) = New tagInputStatus With {.Status2 = "old"}
        gStatus.Monitor(0) = New tagMonitorStatus With {.Status2 = "old"}
        ' Each array holds a single code, fewer entries than the six passed in
        ' InputSignalLabelMatchesItsCode. Decoding must still work and, with 1 as the second
        ' argument, write to index 0.
        GetInputSignal({"H04C23"}, 1)
        GetMonitorStatus({"02004"}, 1)
        Assert.Equal("1920x1080p @ 59.94/60Hz", gStatus.Input(0).Status2)
        Assert.Equal("HDCP OK", gStatus.Monitor(0).Status2)
    End Sub

    ' Bitmap position: one list before firmware 1.01, four slots per output from 1.01 on.
    <Theory>
    <InlineData("1.00.00", "@GZP", "3", 0, 3)>
    <InlineData("1.00.00", "@GZP,2", "1,2,3,4", 3, 0)>
    <InlineData("1.10.00", "@GZP,2", "1,2,3,4", 3, 4)>
    <InlineData("1.10.00", "@GZP", "3", 0, 0)>
    Public Sub BitmapLayoutFollowsFirmwareVersion(version As String, sent As String, values As String, slot As Integer, expected As Integer)
        UseModel("DALSAVEL-S32", version)
        ' All four slots of output index 1 start at 0, so a reply that is not applied leaves the
        ' expected 0.
        For s = 0 To 3
            gBitmapConfig(1, s).Position = 0
        Next
        ' The list form becomes "@GZP,0,3,0,...,0": 32 values with 3 second, landing on
        ' gBitmapConfig(1, 0) before 1.01. The per-output form goes as "@GZP,2,1,2,3,4"; from 1.01
        ' its fourth value, 4, lands in slot 3.
        mCheckMessage(sent & "," & If(sent = "@GZP", "0," & values & "," & Zeros(30), values))
        Assert.Equal(expected, gBitmapConfig(1, slot).Position)
    End Sub

    ' -1 (none) and -2 (not applicable) in a list reply switch the edit form's control off.
    <Theory>
    <InlineData("DALSAVEL-S32", "frmVideoInputSettingEdit", "@GDT", "-1", "grpSignalCheck")>
    <InlineData("DALSAVEL-32", "frmVideoOutputSettingEdit", "@GEQ", "-2", "cmbEqualizer")>
    <InlineData("DALSAVEL-32", "frmVideoOutputSettingEdit", "@GEQ", "1", "")>
    Public Sub NoneAndNotApplicableDisableTheControl(model As String, form As String, sent As String, value As String, disabled As String)
        Ui.Run(Sub()
                   UseModel(model, "3.00.00")
                   gChannelNo = 1
                   gInput.InputPort(0).Clear()
                   gOutput.OutputPort(0).Clear()
                   ' With gChannelNo = 1, the first value is the one the form reads, e.g.
                   ' "@GDT,-1,0,...,0" for the -1 row.
                   mCheckMessage(sent & "," & Zeros(32, value & ","))
                   ' The form type is looked up by name, so one theory covers both edit forms.
                   ' DisplayMe is non-public and is invoked by reflection before the control is
                   ' checked.
                   Using f As Form = Activator.CreateInstance(Type.GetType("LorbeLio." & form & ", LorbeLio"))
                       f.GetType().GetMethod("DisplayMe", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                       ' The row with value 1 names no control, so it checks that cmbEqualizer
                       ' stays enabled.
                       Dim c As Control = f.Controls.Find(If(disabled = "", "cmbEqualizer", disabled), True)(0)
                       Assert.Equal(disabled = "", c.Enabled)
                   End Using
               End Sub)
    End Sub

    ' frmVideoInputTimingEdit refuses a horizontal size that leaves less than 150 pixels of the
    ' input picture (the width comes from the @GIS signal code).
    <Theory>
    <InlineData(1770, True)>
    <InlineData(1800, False)>
    Public Sub InputSizeOutOfRangeIsRefused(size As Integer, accepted As Boolean)
        UseModel("DALSAVEL-S32", "1.10.00")
        ' H04C23 gives a 1920-wide picture (see SignalAndMonitorCodesFillOneChannel). So 1770
        ' leaves 150 pixels and is accepted, while 1800 leaves 120 and is refused.
        mCheckMessage("@GIS,1,0,H04C23")
        Assert.Equal(accepted, ParamLimitInput(New NumericUpDown With {.Name = "NumHSize"}, 0, size))
    End Sub

    ' A short reply changes nothing; the full one is applied.
    <Theory>
    <InlineData(",1,2,3,4,0,100,100,100,100,10,0,0", -9)>
    <InlineData(",1,2,3,4,0,100,100,100,100,10,0,0,100", 1)>
    Public Sub ShortOrMalformedReplyLeavesState(values As String, expected As Integer)
        ' Neither reply carries -9, so it shows whether the reply was applied. The short reply has
        ' 12 values after channel 2 and is dropped. The full one has 13, and its first value, 1,
        ' becomes H_POS of gInputTiming(1).
        gInputTiming(1).H_POS = -9
        mCheckMessage("@GEF,2" & values)
        Assert.Equal(expected, gInputTiming(1).H_POS)
    End Sub

    ' A multi-window reply for output o fills window (o - 1) Mod 4 of group (o - 1) \ 4; @GDG has "@BD" before o.
    <Theory>
    <InlineData("@GOP,6", ",1,2,3,4", "1,2,3,4,0")>
    <InlineData("@GDG,@BD,6", ",1", "0,0,10000,100000,1")>
    Public Sub MultiWindowReplyFillsItsWindow(sent As String, values As String, expected As String)
        ' Sixteen new groups start every field at MultiWindowGroup's own value. Output 6 gives
        ' group (6 - 1) \ 4 = 1 and window (6 - 1) Mod 4 = 1. @GOP sets position 1,2 and size 3,4.
        ' @GDG sets only BackColorOff, so the other fields keep 0,0,10000,100000.
        MultiWindows = Enumerable.Range(1, 16).Select(Function(_dummy_) New MultiWindowGroup()).ToArray()
        mCheckMessage(sent & values)
        With MultiWindows(1).Windows(1)
            Assert.Equal(expected, String.Join(",", .Position.Horizontal, .Position.Vertical, .Size.Width, .Size.Height, .BackColorOff))
        End With
    End Sub

    ' Jobs against the stand-in: the main window's loader fills the globals from the unit, the form
    ' shows them and its own code sends the change (the echo updates the globals); copy/paste and
    ' reset press the list form's buttons.
    Private Shared Sub Job(body As Action(Of StandIn, frmMainPanel), Optional model As String = "DALSAVEL-S32")
        ' The StandIn is disposed when body ends, even after a failed assert. Body runs inside
        ' Ui.Run with the panel OpenMainPanel returns.
        Using s As New StandIn(model)
            Ui.Run(Sub() body(s, s.OpenMainPanel()))
        End Using
    End Sub

    Private Shared Function Row(s As StandIn, command As String, first As Integer, count As Integer) As String
        ' Joins count entries of the values held for command, starting at zero-based index first.
        ' For example, Row(s, "@GDT", 0, 3) reads "5,10,5" in Job2.
        Return String.Join(",", s.Values(command).Skip(first).Take(count))
    End Function

    ''' <summary>Runs change on input 1 in the edit form loaded from the unit (change, or the form's own handlers,
    ''' send it), then reloads from the unit and runs check on the edit form and a new list form.</summary>
    Private Shared Sub EditThenList(Of TEdit As {Form, New}, TList As {Form, New})(load As String, change As Action(Of TEdit), check As Action(Of TEdit, TList))
        Job(Sub(s, main)
                ' The load is called by name, and it must return True before any form opens.
                Assert.True(StandIn.Invoke(main, load))
                gChannelNo = 1
                ' The edit form is created only after gChannelNo is 1, the channel the checks read
                ' in row 0 of the list.
                Dim ed As New TEdit
                ed.Show()
                change(ed)
                ' The second load makes the list show what the unit holds after the change, not
                ' what the edit form kept.
                Assert.True(StandIn.Invoke(main, load))
                Dim l As New TList
                l.Show()
                check(ed, l)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job1_StatusShowsUnitAndRefreshes()
        Job(Sub(s, main)
                Assert.True(StandIn.Invoke(main, "LoadStatus"))
                Dim st As New frmStatus
                st.Show()
                ' With the timer off, only the Refresh click below can change the grids.
                st.Timer1.Enabled = False
                Assert.Equal("3000 rpm|35.50 ゜C|1920x1080p @ 59.94/60Hz|HDCP SUPPORT",
                             String.Join("|", st.grdFan.Item(2, 0).Value, st.grdBoardInput.Item(3, 0).Value, st.grdInput.Item(2, 0).Value, st.grdMonitor.Item(1, 0).Value))
                ' These set new signal and monitor states for channel 1. The refresh must reread
                ' them, giving NO SIGNAL and UNCONNECTED.
                s.Ask("#SIG,1,-3")
                s.Ask("#MON,1,00000")
                StandIn.Click(st, "btnRefresh")
                Assert.Equal("NO SIGNAL|UNCONNECTED", st.grdInput.Item(2, 0).Value & "|" & st.grdMonitor.Item(1, 0).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusRefreshAfterPowerKeyTurnsOnKeepsFormUsable()
        Job(Sub(s, main)
                ' The @SDS value is 0 for the status load and 1 before the refresh. The form must
                ' still be enabled after that refresh.
                s.Ask("@SDS,0")
                Assert.True(mLoadStatus(True))
                Dim st As New frmStatus
                st.Show()
                st.Timer1.Enabled = False
                s.Ask("@SDS,1")
                StandIn.Click(st, "btnRefresh")
                Assert.True(st.Enabled)
            End Sub, "DALSAVEL-32")
    End Sub

    <Fact>
    Public Sub Job2_InputSettingsEditCopyReset()
        Job(Sub(s, main)
                s.Ask("@SDT,1,5,2,5")
                s.Ask("@SHE,1,2")
                s.Ask("@SIG,2,3")
                Assert.True(StandIn.Invoke(main, "LoadInput"))
                Dim l As New frmVideoInputSetting
                l.Show()
                gChannelNo = 1
                Dim ed As New frmVideoInputSettingEdit
                ed.Show()
                ' Index 2 comes from "@SHE,1,2", given before the load.
                Assert.Equal(2, ed.cmbHDCP.SelectedIndex)
                ed.cmbHDCP.SelectedIndex = 0
                Confirmed(AddressOf ed.btnFOK.PerformClick)
                ' Copy row 0, paste into row 2, then delete row 1. @GHE then reads 0 (edited), 1
                ' (reset), 0 (pasted), and @GDT reads 5, 10, 5 the same way, so a reset gives 1
                ' and 10.
                Press(l.grdInput, 0, l.btnCopy)
                Press(l.grdInput, 2, l.btnPaste)
                Press(l.grdInput, 1, l.btnDelete)
                Assert.Equal("0,1,0|5,10,5", Row(s, "@GHE", 0, 3) & "|" & Row(s, "@GDT", 0, 3))
                ' The unit's value changes after the list was loaded. The pasted @GIG entry is
                ' still expected to read 3, the value given before the load.
                s.Ask("@SIG,2,1")
                Press(l.grdInput, 4, l.btnCopy)
                Press(l.grdInput, 5, l.btnPaste)
                Assert.Equal("3", s.Values("@GIG")(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub InputSettingsEditChoiceReadsBackInList()
        EditThenList(Of frmVideoInputSettingEdit, frmVideoInputSetting)("LoadInput",
            Sub(ed)
                ' With the last item chosen, SaveMe must return True, and column 8 of row 0 in the
                ' list must show the same text.
                ed.cmbStableWait.SelectedIndex = ed.cmbStableWait.Items.Count - 1
                Assert.True(StandIn.Invoke(ed, "SaveMe"))
            End Sub,
            Sub(ed, l) Assert.Equal(ed.cmbStableWait.Text, l.grdInput.Item(8, 0).Value))
    End Sub

    <Fact>
    Public Sub Job3_InputTimingAdjustCopyReset()
        Job(Sub(s, main)
                s.Ask("@SIB,1,120,3,120")
                Assert.True(StandIn.Invoke(main, "LoadInputTiming"))
                Dim l As New frmVideoInputTiming
                l.Show()
                gChannelNo = 1
                Dim ed As New frmVideoInputTimingEdit
                ed.Show()
                ' The 120 comes from "@SIB,1,120,3,120". Setting 90 reaches the unit without an OK
                ' click. After copy 0 to 1 and delete 2, entry 8 of @GEF,1 to 3 reads 90, 90 and
                ' 100.
                Assert.Equal(120D, ed.NumBrightness.Value)
                ed.NumBrightness.Value = 90
                Press(l.grdInput, 0, l.btnCopy)
                Press(l.grdInput, 1, l.btnPaste)
                Press(l.grdInput, 2, l.btnDelete)
                Assert.Equal("90,90,100", String.Join(",", {1, 2, 3}.Select(Function(i) s.Values("@GEF," & i)(8))))
            End Sub)
    End Sub

    <Fact>
    Public Sub InputTimingEditValuesShowUnderTheirNamesInList()
        EditThenList(Of frmVideoInputTimingEdit, frmVideoInputTiming)("LoadInputTiming",
            Sub(ed)
                ed.NumHSize.Value = 12
                ed.cmbAspect.SelectedIndex = ed.cmbAspect.Items.Count - 1
            End Sub,
            Sub(ed, l)
                ' The cell is found by its text "12 dot", not by index. Its column header must
                ' equal the edit form's Label3 text, and column 6 must show the aspect text.
                Dim hSize = l.grdInput.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) "12 dot".Equals(c.Value))
                Assert.Equal({ed.Label3.Text, ed.cmbAspect.Text}, {hSize.OwningColumn.HeaderText, l.grdInput.Item(6, 0).Value})
            End Sub)
    End Sub

    <Fact>
    Public Sub Job5_EdidEditCopyResetAndMonitorCopy()
        Job(Sub(s, main)
                s.Ask("@SVF,1,5")
                Assert.True(StandIn.Invoke(main, "LoadEdid"))
                Dim l As New frmVideoEDID
                l.Show()
                gChannelNo = 1
                Dim ed As New frmVideoEDIDEdit
                ed.Show()
                ' The 5 comes from "@SVF,1,5". After the edit to 40, copy 0 to 1 and delete 2,
                ' @GVF reads 40, 40, 5.
                Assert.Equal(5, ed.cmbEDID.SelectedValue)
                ed.cmbEDID.SelectedValue = 40
                Confirmed(AddressOf ed.btnFOK.PerformClick)
                Press(l.grdEdid, 0, l.btnCopy)
                Press(l.grdEdid, 1, l.btnPaste)
                Press(l.grdEdid, 2, l.btnDelete)
                Assert.Equal("40,40,5", Row(s, "@GVF", 0, 3))
                ' Channel 4 reports 00000, the state that reads UNCONNECTED in Job1. Copying with
                ' numCopyNo 2 is expected to end in a message holding STR157 for channel 1 and
                ' STR055 for channel 4.
                s.Ask("#MON,4,00000")
                l.numCopyNo.Value = 2
                Dim texts = {1, 4}.Select(Function(o)
                                              l.numCh.Value = o
                                              Return Confirmed(Sub() StandIn.Click(l, "btnEDIDCopy")).Last()
                                          End Function).ToList()
                Assert.Contains(Global.LorbeLio.My.Resources.STR157, texts(0))
                Assert.Contains(Global.LorbeLio.My.Resources.STR055, texts(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub EdidEditChoicesReadBackInList()
        ' combos is filled in change and read in check, so it is declared outside both lambdas.
        Dim combos As ComboBox() = Nothing
        EditThenList(Of frmVideoEDIDEdit, frmVideoEDID)("LoadEdid",
            Sub(ed)
                combos = {ed.cmbSpeaker, ed.cmbFrameRate, ed.cmbFreq1, ed.cmbFreq2, ed.cmbFreq3, ed.cmbFreq4, ed.cmbFreq5, ed.cmbFreq6, ed.cmbFreq7}
                For Each c In combos
                    c.SelectedIndex = c.Items.Count - 1
                Next
                Assert.True(StandIn.Invoke(ed, "SaveMe"))
            End Sub,
            Sub(ed, l)
                ' Columns 5 to 13 of row 0 must show the nine combo texts in the same order.
                Assert.Equal(combos.Select(Function(c) c.Text), Enumerable.Range(5, 9).Select(Function(i) CStr(l.grdEdid.Item(i, 0).Value)))
                ' A new edit form, built after the reload, must show the saved Freq1 text again.
                Dim again As New frmVideoEDIDEdit
                again.Show()
                Assert.Equal(ed.cmbFreq1.Text, again.cmbFreq1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job6_BitmapCopyReset()
        Job(Sub(s, main)
                s.Ask("@SBB,1,1,10,20,30")
                s.Ask("@SPB,1,1,3,1")
                s.Ask("@SBT,1,1,2")
                s.Ask("@SBT,2,2,1")
                Assert.True(main.GetBitmapCommand())
                Dim l As New frmBmpList
                l.Show()
                ' gBitmapConfig(0, 0) must hold the colour from "@SBB,1,1,10,20,30" after
                ' GetBitmapCommand.
                Assert.Equal("10,20,30", String.Join(",", gBitmapConfig(0, 0).Red, gBitmapConfig(0, 0).Green, gBitmapConfig(0, 0).Blue))
                ' Copy row 0, paste into row 1 and reset row 2. Entries 9 to 11 of @GBB,2 must
                ' then hold the pasted colour, @GPB starts 1,1,0, and @GBT,2 reads 2 four times.
                Press(l.grdOutput, 0, l.btnCopy)
                Press(l.grdOutput, 1, l.btnPaste)
                Press(l.grdOutput, 2, l.btnDelete)
                Assert.Equal("10,20,30|1,1,0|2,2,2,2", Row(s, "@GBB,2", 9, 3) & "|" & Row(s, "@GPB", 0, 3) & "|" & Row(s, "@GBT,2", 0, 4))
            End Sub)
    End Sub

    <Fact>
    Public Sub Job7_AudioBoardEditCopyReset()
        Job(Sub(s, main)
                s.Ask("@SAS,302,5")
                s.Ask("@SLO,302,40")
                Assert.True(GetAudioBoardSettingAllFromUnit())
                Dim l As New AudioBoardSettingsForm
                l.Show()
                ' Number 2 is expected to show what was set for 302: lip sync 40.
                Dim ed As New AudioBoardSettingsEditForm With {.Number = 2}
                ed.UpdateDisplay()
                Assert.Equal(40D, ed.numLipSync.Value)
                ed.numLipSync.Value = 50
                ' Rows 1 to 3 match 302 to 304 here. After copy 1 to 2 and reset 3, @GLO entries
                ' 33 to 35 read 50, 50, 0. @GAS,303 takes the 5 copied from 302, and @GAS,304
                ' resets to 1.
                Press(l.grdOutput, 1, l.btnCopy)
                Press(l.grdOutput, 2, l.btnPaste)
                Press(l.grdOutput, 3, l.btnDelete)
                Assert.Equal("50,50,0|5,1", Row(s, "@GLO", 33, 3) & "|" & s.Values("@GAS,303")(0) & "," & s.Values("@GAS,304")(0))
                ' No load runs between this change and UpdateDisplay, yet the form must show 7.
                s.Ask("@SAS,302,7")
                ed.UpdateDisplay()
                Assert.Equal(7, ed.cmbEmbeddedAudio.SelectedValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job8_LanRsAndTransmissionMode()
        Job(Sub(s, main)
                s.Ask("@SLP,6100,0")
                Assert.True(StandIn.Invoke(main, "LoadIP"))
                Dim f As New frmIP
                f.Show()
                Assert.Equal(6100D, f.numPortNo.Value)
                f.grdLANTransmission.LoadFromSettings()
                Assert.Equal({32, 3}, {f.grdLANTransmission.RowCount, f.grdLANTransmission.ColumnCount})
                ' SendMe must deliver these values: Sub4 128, bps index 2, transmission mode on
                ' and cell (1, 0) checked. They are read back as @GSB entry 3, @GCT and @G+S.
                f.numSub4.Value = 128
                f.cmbBps.SelectedIndex = 2
                Confirmed(Sub() f.RadioTrandmissionMode.Checked = True)
                f.grdLANTransmission.Item(1, 0).Value = True
                Assert.True(StandIn.Invoke(f, "SendMe"))
                Assert.Equal("128|2|1", s.Values("@GSB")(3) & "|" & s.Values("@GCT")(0) & "|" & s.Values("@G+S")(0))
            End Sub)
    End Sub

    <Theory>
    <InlineData("DALSAVEL-32", "frmKeyLock")>
    <InlineData("DALSAVEL-S32", "frmButtonLock")>
    Public Sub Job9_KeyLockAndButtonLock(model As String, form As String)
        Job(Sub(s, main)
                ' "@SLM,1,0,1" is expected to show chkCh, chkMenu and chkPresetLoad as set, clear,
                ' set.
                s.Ask("@SLM,1,0,1")
                Assert.True(StandIn.Invoke(main, "LoadKeyLock"))
                ' The model decides the form: frmKeyLock for DALSAVEL-32, frmButtonLock for
                ' DALSAVEL-S32. The form is disposed before the unit's values are read.
                Using f As Form = Activator.CreateInstance(Type.GetType("LorbeLio." & form & ", LorbeLio"))
                    f.Show()
                    Dim chk = Function(n As String) CType(f.Controls.Find(n, True)(0), CheckBox)
                    Assert.Equal("True,False,True", String.Join(",", chk("chkCh").Checked, chk("chkMenu").Checked, chk("chkPresetLoad").Checked))
                    chk("chkMenu").Checked = True
                    ' Only frmButtonLock has chkKeyLock, and checking it is expected to send @GLS
                    ' as 1.
                    If form = "frmButtonLock" Then chk("chkKeyLock").Checked = True
                    Assert.True(StandIn.Invoke(f, "SaveMe"))
                End Using
                Assert.Equal("1,1,1", Row(s, "@GLM", 0, 3))
                If form = "frmButtonLock" Then Assert.Equal("1", s.Values("@GLS")(0))
            End Sub, model)
    End Sub

End Class

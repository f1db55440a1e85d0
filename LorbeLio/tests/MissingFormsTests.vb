' Jobs of the nine forms the main window opens, each driven through the form's own code.
Imports System.IO

Public Class MissingFormsTests

    ''' <summary>
    ''' Pumps messages every 10 ms until the condition holds or 60 seconds pass. A timeout returns
    ''' quietly, and the caller's asserts then fail.
    ''' </summary>
    Private Shared Sub WaitFor(done As Func(Of Boolean))
        Dim t = DateTime.Now.AddSeconds(60)
        Do Until done() OrElse DateTime.Now > t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Puts the shared state in demo mode with no timeout pending. A port object is created only
    ''' when none exists, so one made earlier is kept.
    ''' </summary>
    Private Shared Sub Offline()
        stDemoFlag = True
        gTimeOutFlag = False
        If gPort Is Nothing Then gPort = New tagPort
    End Sub

    <Fact>
    Public Sub VersionShowsProgramAndConnectedUnit()
        Ui.Run(Sub()
                   Using s As New StandIn(version:="1.09.00")
                       Dim main = s.OpenMainPanel()
                       Dim shown As String() = Nothing
                       OnForm(Of frmVersion)(Sub(v)
                                                 shown = {v.lblSystem.Text, v.lblVersion.Text, v.lblModel.Text, v.lblModel.Visible}
                                                 v.Close()
                                             End Sub)
                       ' StandIn.Click finds the menu item by name on the main window and clicks
                       ' it.
                       StandIn.Click(main, "バージョン情報VToolStripMenuItem1")
                       Assert.Equal(SYSTEM_NAME, shown(0))
                       Assert.Contains(SOFTWARE_VERSION & " " & SOFTWARE_REVISION, shown(1))
                       Assert.Equal("DALSAVEL-S32  Version 1.09.00", shown(2))
                       Assert.Equal("True", shown(3))
                   End Using
               End Sub)
    End Sub

    <Theory>
    <InlineData("4321", "4321", True)>
    <InlineData("4321", "1234", False)>
    Public Sub PasswordSetsFlagOnlyWhenItMatches(stored As String, entry As String, accepted As Boolean)
        Ui.Run(Sub()
                   stPassWard = stored
                   stSetPassWardFlag = True
                   Dim f As New frmPassward
                   f.Show()
                   f.txPassward.Text = entry
                   ' Only a wrong entry is expected to raise a message box, so one OK answer is
                   ' queued. A right entry uses an empty list, and a count of 0 shows no box
                   ' appeared.
                   Dim shown = If(accepted, New List(Of Form), Answer(DialogResult.OK))
                   f.OK_Button.PerformClick()
                   Assert.Equal(accepted, stSetPassWardFlag)
                   Assert.Equal(If(accepted, 0, 1), shown.Count)
               End Sub)
    End Sub

    <Theory>
    <InlineData("2468", "2468", True)>
    <InlineData("2468", "2469", False)>
    Public Sub SetPasswordSavesOnlyConfirmedEntry(entry As String, confirm As String, saved As Boolean)
        Ui.Run(Sub()
                   Offline()
                   ' The password state is cleared first so that a saved flag can only come from
                   ' this OK.
                   stPasswardFlag = False : stPassWard = ""
                   Global.LorbeLio.My.MySettings.Default.PasswardFlag = False
                   Dim f As New frmSetPassward
                   f.Show()
                   f.chkPassward.Checked = True
                   f.txPassward.Text = entry
                   f.txConfirm.Text = confirm
                   ' One OK is queued for the message box that follows OK on the form.
                   Answer(DialogResult.OK)
                   f.OK_Button.PerformClick()
                   Assert.Equal(saved, Global.LorbeLio.My.MySettings.Default.PasswardFlag)
                   ' The saved password setting holds the four-digit entry at characters 5 to 8.
                   If saved Then Assert.Equal(entry, Mid(Global.LorbeLio.My.MySettings.Default.Passward, 5, 4))
                   ' The password flag is switched off again so later tests do not start with a
                   ' password set.
                   stPasswardFlag = False
                   Global.LorbeLio.My.MySettings.Default.PasswardFlag = False
               End Sub)
    End Sub

    <Fact>
    Public Sub UserShareTurnsCommonFileOnAndReadsIt()
        Ui.Run(Sub()
                   Offline()
                   Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "share" & Guid.NewGuid().ToString("N") & ".txt")
                   ' The file is saved with port 6001, then the live port is set to 1100. Reading
                   ' 6001 back after OK shows the form loaded the shared file.
                   stPortNo = 6001
                   mSaveFileMe(path)
                   stPortNo = 1100
                   stCommonSettingFlag = False
                   gSetFlag(19) = False
                   Dim f As New frmUserShare
                   f.Show()
                   f.chkShare.Checked = True
                   f.txFileName.Text = path
                   f.OK_Button.PerformClick()
                   Assert.True(stCommonSettingFlag)
                   Assert.Equal(path, Global.LorbeLio.My.MySettings.Default.CommonAppDataFolder)
                   Assert.Equal(6001, stPortNo)
                   ' Flag 19 is set once the common setting file is taken on.
                   Assert.True(gSetFlag(19))
                   stCommonSettingFlag = False
                   Global.LorbeLio.My.MySettings.Default.CommonSettingFlag = False
                   File.Delete(path)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserShareRefusesEmptyPath()
        Ui.Run(Sub()
                   Offline()
                   stCommonSettingFlag = False
                   gSetFlag(19) = False
                   Dim f As New frmUserShare
                   f.Show()
                   f.chkShare.Checked = True
                   f.txFileName.Text = ""
                   ' Exactly one message box must appear. The common setting flag and flag 19 must
                   ' stay off.
                   Dim shown = Answer(DialogResult.OK)
                   f.OK_Button.PerformClick()
                   Assert.Single(shown)
                   Assert.False(stCommonSettingFlag)
                   Assert.False(gSetFlag(19))
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupRefusesEmptyPath()
        Ui.Run(Sub()
                   ' Here the demo flag is off, which is the opposite of Offline.
                   stDemoFlag = False : gTimeOutFlag = False
                   Dim f As New frmBackup
                   f.Show()
                   f.txFileName.Text = ""
                   Dim shown = Answer(DialogResult.OK)
                   f.btnOK.PerformClick()
                   Assert.Single(shown)
                   ' After the refusal, the backup form stays open for another path.
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    ' The jobs below need the unit stand-in (stubs/DeviceStandIn) and the reply parser.

    <Fact>
    Public Sub OutputSettingListEditsChosenOutputOnUnit()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       Dim edited As String = Nothing, format As Object = Nothing
                       OnForm(Of frmVideoOutputSetting)(
                           Sub(l)
                               ' Row 1 is output 2, so the edit dialog's title ends in " 2".
                               l.grdOutput.Rows(1).Selected = True
                               l.grdOutput.CurrentCell = l.grdOutput.Rows(1).Cells(0)
                               OnForm(Of frmVideoOutputSettingEdit)(
                                   Sub(ed)
                                       edited = ed.Text
                                       ' Output mode index 2 shows in the list as STR_HDMI444 and
                                       ' reaches the unit as value 2 in its @GDM reply.
                                       ed.cmbOutputMode.SelectedIndex = 2
                                       ' Two OK answers are queued for the message boxes that
                                       ' follow the edit dialog's OK.
                                       Answer(DialogResult.OK, DialogResult.OK)
                                       ed.btnFOK.PerformClick()
                                   End Sub)
                               l.btnEdit.PerformClick()
                               format = l.grdOutput.Rows(1).Cells("clmFormat").Value
                               l.Close()
                           End Sub)
                       StandIn.Click(main, "ToolStripMenuItemOutputSetting")
                       Assert.EndsWith(" 2", edited)
                       Assert.Equal(Global.LorbeLio.My.Resources.STR_HDMI444, format)
                       Assert.Equal("2", s.Values("@GDM")(1))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OutputTimingEditSendsEachChangeToUnit()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       Dim strip As String = Nothing, aspect As Object = Nothing, sxga As Object = Nothing
                       OnForm(Of frmVideoOutputTiming)(
                           Sub(l)
                               OnForm(Of frmVideoOutputTimingEdit)(
                                   Sub(ed)
                                       ed.cmbAspect.SelectedIndex = 5
                                       ed.NumBackG.Value = 77
                                       Dim p = ed.DalsaVel2SeriesOutputPictureAdjustmentPanel1
                                       ' The panel's key handlers are called around the value
                                       ' change, as a held arrow key would. Gamma 2.5 then reaches
                                       ' the unit as "25".
                                       StandIn.Invoke(p, "NumBrightness_KeyDown", p.NumGamma, New KeyEventArgs(Keys.Up))
                                       p.NumGamma.Value = 2.5D
                                       StandIn.Invoke(p, "NumBrightness_KeyUp", p.NumGamma, New KeyEventArgs(Keys.Up))
                                       strip = ed.OutputTimingStrip.Text
                                       ' Resolution items are numbered from 1, so index 6 is the
                                       ' seventh entry.
                                       sxga = ed.cmbResolution.Items(6)
                                       ed.Close()
                                   End Sub)
                               l.btnEdit.PerformClick()
                               aspect = l.grdOutput.Rows(0).Cells("clmAspect").Value
                               l.Close()
                           End Sub)
                       StandIn.Click(main, "ToolStripMenuItemOutputTiming")
                       ' The list's aspect column may only be filled once the edit work is done,
                       ' so the asserts wait for it.
                       WaitFor(Function() aspect IsNot Nothing)
                       Assert.Equal("", strip)
                       Assert.Equal("16:9", aspect)
                       Assert.Equal("7: 1280x1024", sxga)
                       ' Timing is read back from the unit into gOutputTiming, so aspect 5 and
                       ' green 77 are shown to have been sent.
                       StandIn.Invoke(main, "LoadOutputTiming")
                       Assert.Equal(5, gOutputTiming(0).Aspect)
                       Assert.Equal(77, gOutputTiming(0).BackColorG)
                       Assert.Equal("25", s.Values("@GGM,1")(0))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupThenRestoreBringsUnitBack()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "backup" & Guid.NewGuid().ToString("N") & ".txt")
                       ' The unit's value is read before the backup so the restore can be checked
                       ' against it.
                       Dim before = s.Ask("@GDG,GBD,1,1")
                       OnForm(Of frmBackup)(Sub(b)
                                                b.txFileName.Text = path
                                                Answer(DialogResult.OK)
                                                b.btnOK.PerformClick()
                                            End Sub)
                       StandIn.Click(main, "ToolStripMenuItem2")
                       ' The first field of the backup file's first line counts the lines after
                       ' it. For example, a count of 40 means a file of 41 lines.
                       Assert.Equal(CInt(File.ReadAllLines(path)(0).Split(","c)(0)) + 1, File.ReadAllLines(path).Length)
                       ' The unit is changed after the backup so that only the restore can bring
                       ' the earlier value back.
                       s.Ask("@SDG,SBM,1,1,00")
                       Assert.NotEqual(before, s.Ask("@GDG,GBD,1,1"))
                       OnForm(Of frmRestore)(Sub(r)
                                                 r.txFileName.Text = path
                                                 ' Yes confirms the restore and OK closes the message
                                                 ' box that follows.
                                                 Answer(DialogResult.Yes, DialogResult.OK)
                                                 r.btnOK.PerformClick()
                                             End Sub)
                       StandIn.Click(main, "ToolStripMenuItem3")
                       Assert.Equal(before, s.Ask("@GDG,GBD,1,1"))
                       File.Delete(path)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BitmapEditSendsAndSetsFlag()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       Dim flagged As Boolean
                       OnForm(Of frmBmpList)(
                           Sub(l)
                               OnForm(Of frmBmp)(
                                   Sub(b)
                                       b.NumG.Value = 99
                                       b.cmbPosition.SelectedIndex = 3
                                       Answer(DialogResult.OK)
                                       b.btnFOK.PerformClick()
                                   End Sub)
                               l.btnEdit.PerformClick()
                               ' Flag 26 is read while the list is still open, right after the
                               ' edit.
                               flagged = gSetFlag(26)
                               l.Close()
                           End Sub)
                       StandIn.Click(main, "BitmapSettingsToolStripMenuItem")
                       Assert.True(flagged)
                       ' Green 99 and position index 3 are read back from the unit's @GBB and @GZP
                       ' replies.
                       Assert.Equal("99", s.Values("@GBB,1")(1))
                       Assert.Equal("3", s.Values("@GZP,1")(0))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BitmapListShowsEveryOutput()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       Dim rows As Integer
                       OnForm(Of frmBmpList)(Sub(l)
                                                 rows = l.grdOutput.RowCount
                                                 l.Close()
                                             End Sub)
                       StandIn.Click(main, "BitmapSettingsToolStripMenuItem")
                       Assert.Equal(32, rows)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BitmapPasteSendsBitmapTwo()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       Dim main = s.OpenMainPanel()
                       ' Output 1's bitmap is set to 2 in the unit, so copying row 0 and pasting
                       ' it onto row 1 must give output 2 the same bitmap.
                       s.Ask("@SBM,1,2")
                       OnForm(Of frmBmpList)(Sub(l)
                                                 l.grdOutput.CurrentCell = l.grdOutput.Rows(0).Cells(0)
                                                 l.btnCopy.PerformClick()
                                                 l.grdOutput.CurrentCell = l.grdOutput.Rows(1).Cells(0)
                                                 Answer(DialogResult.OK, DialogResult.OK)
                                                 l.btnPaste.PerformClick()
                                                 l.Close()
                                             End Sub)
                       StandIn.Click(main, "BitmapSettingsToolStripMenuItem")
                       Assert.Equal("2", s.Values("@GBM")(1))
                   End Using
               End Sub)
    End Sub

End Class

Public Class MainFormTests

    ''' <summary>
    ''' Starts the program's main form in demo mode (serial, port 0): the connect dialog opens and is cancelled.
    ''' With the switching-mode option on, V&amp;A/Video/Audio show in lblSwitchingMode, and IN/OUT follow the spinners.
    ''' </summary>
    <Fact>
    Public Sub DemoStartSwitchingModeAndChannelLabels()
        Ui.Run(Sub()
                   With Global.LorbeLio.My.MySettings.Default
                       .ConnectFlag = True : .ComPortNo = 0 : .InitFlag = False : .FLAG4 = True
                   End With
                   Dim connectSeen = False
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          Dim c = Application.OpenForms.OfType(Of frmConnect).FirstOrDefault()
                                          If c Is Nothing Then Exit Sub
                                          connectSeen = True
                                          c.Cancel_Button.PerformClick()
                                      End Sub
                   t.Start()
                   Dim f = Global.LorbeLio.My.MyProject.Forms.frmMainPanel
                   f.Show()
                   t.Stop()
                   Application.DoEvents()
                   Assert.True(connectSeen)
                   Assert.True(stDemoFlag)
                   Assert.True(f.grpSwitchingMode.Visible)
                   For Each m In {(f.btnVideo, "Video"), (f.btnAudio, "Audio"), (f.btnVA, "V&A")}
                       m.Item1.PerformClick()
                       Assert.Equal(m.Item2, f.lblSwitchingMode.Text)
                   Next
                   f.numIN1.Value = 3
                   f.numOUT1.Value = 2
                   Assert.Equal({"IN3", "OUT2"}, {f.lblIN.Text, f.lblOUT.Text})
               End Sub)
    End Sub

End Class

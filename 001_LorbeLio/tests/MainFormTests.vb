Public Class MainFormTests

    ''' <summary>
    ''' Starts the program's main form in demo mode (serial, port 0): the connect dialog opens and is cancelled.
    ''' With the switching-mode option on, V&amp;A/Video/Audio show in lblSwitchingMode, and IN/OUT follow the spinners.
    ''' </summary>
    <Fact>
    Public Sub DemoStartSwitchingModeAndChannelLabels()
        Ui.Run(Sub()
                   Global.LorbeLio.My.MySettings.Default.FLAG4 = True
                   Dim f = OpenDemo()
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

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

    ''' <summary>
    ''' The main window's "Crosspoint LED view..." button, connected to the stand-in with input 5 on every output and
    ''' input 7 on output 2: routed cells show another image than unrouted ones, and OK lies inside the window.
    ''' </summary>
    <Fact>
    Public Sub LedViewMarksRoutedCrosspoints()
        Ui.Run(Sub()
                   Using s As New StandIn()
                       s.Ask("@IOS,5,0") : s.Ask("@IOS,7,2")
                       s.OpenMainPanel().btnCrossPoint.PerformClick()
                       Dim led = Global.LorbeLio.My.MyProject.Forms.frmLEDView
                       Dim fill = Function(i As Integer, o As Integer) DirectCast(led.grdLed(i - 1, o - 1).Value, Drawing.Bitmap).GetPixel(8, 8)
                       Assert.NotEqual(fill(1, 1), fill(5, 1))
                       Assert.NotEqual(fill(5, 2), fill(7, 2))
                       Assert.True(led.ClientRectangle.Contains(led.TableLayoutPanel1.Bounds))
                   End Using
               End Sub)
    End Sub

End Class

' Checks single behaviours: the parity the connect dialog puts on the serial port, cutting a TCP
' reply from "@" to CR LF, and what the grid keeps when a switch gets no reply. It also covers the
' audio route a switch sends, input signal labels, version gates under a comma culture, and
' demo-mode keys. The TCP test talks to a real loopback listener, the switch tests open the main
' panel from a StandIn unit, and the rest call the module functions directly.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports R = LorbeLio.My.Resources.Resources

' The slips (parity, reply cutting, switch reply check, audio route, input labels, version gates) and the demo key job.
Public Class SlipTests

    <Theory>
    <InlineData("Odd", Parity.Odd)>
    <InlineData("Even", Parity.Even)>
    Public Sub ConnectDialogParityOpensPortWithIt(item As String, parity As Parity)
        Ui.Run(Sub()
                   mSetComFormat()
                   Dim c As New frmConnect
                   ' The parity index is looked up in cmbParity's own items, so the test follows
                   ' the dialog's item order. The result is read from the default frmMainPanel's
                   ' SerialPort1.
                   mSetBaudRate(c.mGetBaudRate(1, 0, c.cmbParity.Items.IndexOf(item), 0))
                   Assert.Equal(parity, Global.LorbeLio.My.MyProject.Forms.frmMainPanel.SerialPort1.Parity)
               End Sub)
    End Sub

    ''' <summary>A unit on 127.0.0.1 whose reply holds NUL runs or a stray CR LF before the "@".</summary>
    <Theory>
    <InlineData("@GVA" & vbNullChar & vbNullChar & ",1" & vbNullChar & vbNullChar & vbNullChar & ",2" & vbCrLf, False)>
    <InlineData(vbCrLf & "@GVA,1,2" & vbCrLf, False)>
    <InlineData(vbCrLf & "@GVA,1,2" & vbCrLf, True)>
    Public Sub TcpReplyIsTheLineFromAtToCrLf(reply As String, backup As Boolean)
        ' Port 0 lets the system pick a free port. That port is read back from LocalEndpoint into
        ' stPortNo, and stIP is set to 127.0.0.1.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Try
            stIP(0) = 127 : stIP(1) = 0 : stIP(2) = 0 : stIP(3) = 1
            stPortNo = CType(l.LocalEndpoint, IPEndPoint).Port
            ' Both flags are global, and clearing them keeps a timeout left by another test from
            ' failing the last assert.
            stConnectFlag = False : gTimeOutFlag = False
            Assert.True(mTCPOpen())
            Using c = l.AcceptTcpClient()
                ' The reply is written before the send, so it is already waiting. Every row
                ' expects only "@GVA,1,2", from both mSendMessageTCP and mSendMessageTCPBackup:
                ' NULs dropped, a leading CR LF skipped, the closing CR LF cut.
                Dim b = Text.Encoding.ASCII.GetBytes(reply)
                c.GetStream().Write(b, 0, b.Length)
                Assert.Equal("@GVA,1,2", If(backup, mSendMessageTCPBackup("@GVA"), mSendMessageTCP("@GVA", True, 3000)))
                Assert.False(gTimeOutFlag)
            End Using
        Finally
            ' Closed in Finally, so a failed assert leaves neither the link nor the listener open.
            mCloseTCP()
            l.Stop()
        End Try
    End Sub

    ''' <summary>The unit is gone (stand-in ended, link closed): the send gets an empty reply and the grid keeps the unit's route.</summary>
    <Fact>
    Public Sub SwitchWithNoReplyLeavesGridAsUnitHasIt()
        Using unit As New StandIn("DALSAVEL-32")
            Ui.Run(Sub()
                       Dim f = unit.OpenMainPanel()
                       ' Disposing the unit and calling mClose before the click leaves the send
                       ' with no peer. Cell 1 must still show STR_IN followed by 1, as loaded.
                       unit.Dispose()
                       mClose()
                       f.numIN1.Value = 7 : f.numOUT1.Value = 1
                       Try
                           StandIn.Click(f, "btnSend1")
                           Assert.Equal(R.STR_IN & 1, Cell(f, 1))
                       Finally
                           ' gTimeOutFlag is global and is cleared whatever the send left in it.
                           gTimeOutFlag = False
                       End Try
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AudioSwitchSendsAudioRouteOfNoControlVideoOutput()
        Using unit As New StandIn("DALSAVEL-32")
            Ui.Run(Sub()
                       Dim f = unit.OpenMainPanel()
                       StandIn.Click(f, "btnAudio")
                       ' Audio is selected and output index 1 has Video -1. Switching input 6 to
                       ' output 2 must then put 6 in entry 3 of the unit's @GVA values.
                       gMemory(0).Output(1).Video = -1
                       f.numIN1.Value = 6 : f.numOUT1.Value = 2
                       StandIn.Click(f, "btnSend1")
                       Assert.Equal("6", unit.Values("@GVA")(3))
                   End Sub)
        End Using
    End Sub

    <Theory>
    <InlineData("011063", "1920x1080p @ 59.94/60Hz", "2.1CH 24kHz")>
    <InlineData("0123E8", "2880x480p @ 59.94/60Hz", "7.1CH 192kHz")>
    Public Sub InputSignalLabelMatchesItsCode(code As String, video As String, audio As String)
        ' The second argument 1 writes index 0, as in CodeListShorterThanACodeIsDecoded.
        GetInputSignal({code, "", "", "", "", ""}, 1)
        Assert.Equal(video & "|" & audio, gStatus.Input(0).Status2 & "|" & gStatus.Input(0).Status3)
    End Sub

    ''' <summary>Version gates read the dotted version the same under a culture with a decimal comma.</summary>
    <Fact>
    Public Sub VersionGatesReadTheDotUnderACommaCulture()
        ' The thread's culture is saved and restored in Finally. de-DE writes decimals with a
        ' comma, and for 1.04.00 only the bitmap gate is expected true.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            stGIVMachineName = "DALSAVEL-S32" : stGIVMachineVersion = "1.04.00"
            Assert.Equal("True,False,False", String.Join(",", IsBitmap4FarmVersion(), Is12GSDIFirmVersion(), IsEnableLANTransmissionMode))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Demo mode: F1 + H picks the DALSAVEL-S32, F2/F3 + 1 fit its boards, then a switch shows in the grid.</summary>
    <Fact>
    Public Sub DemoKeysPickModelAndBoardsThenSwitch()
        Ui.Run(Sub()
                   Dim f = OpenDemo()
                   For Each k In {Keys.F1, Keys.H, Keys.F2, Keys.D1, Keys.F3, Keys.D1}
                       ' Each key reaches btnSend1's ProcessKeyMessage by reflection as a key-down
                       ' message (&H100), in the order F1 H, F2 1, F3 1.
                       StandIn.Invoke(f.btnSend1, "ProcessKeyMessage", Message.Create(f.btnSend1.Handle, &H100, New IntPtr(k), IntPtr.Zero))
                   Next
                   Assert.Equal("DALSAVEL-S32", stGIVMachineName)
                   f.numIN1.Value = 5 : f.numOUT1.Value = 20
                   StandIn.Click(f, "btnSend1")
                   ' Switching input 5 to output 20 must show STR_IN followed by 5 in cell 20.
                   Assert.Equal(R.STR_IN & 5, Cell(f, 20))
               End Sub)
    End Sub

End Class

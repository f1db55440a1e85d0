Imports System.Reflection

' Rules the settings jobs rest on: replies applied by mCheckMessage / mCheckMessageSettings.
<Collection("Module1")>
Public Class SettingsReplyTests

    Friend Shared Sub UseModel(name As String, version As String)
        stGIVMachineName = name
        stGIVMachineVersion = version
        gInputChannelMax = 32
        gOutputChannelMax = 32
    End Sub

    Private Shared Function Zeros(count As Integer, Optional first As String = "") As String
        Return first & String.Join(",", Enumerable.Repeat("0", count - If(first = "", 0, 1)))
    End Function

    <Theory>
    <InlineData("@GIS,3,0", "@GIS,3,0,H04C23", "H08|1920x1080p @ 59.94/60Hz|2.1CH 48kHz|True")>
    <InlineData("@GIS,3,0", "@GIS,3,0,-3", "NO SIGNAL|NO SIGNAL|NO AUDIO|False")>
    <InlineData("@GIS,3,0", "@GIS,3,1,-3", "old|old|old|True")>
    <InlineData("@GOS,3,0", "@GOS,3,0,02004", "HDCP SUPPORT|HDCP OK")>
    <InlineData("@GOS,3,0", "@GOS,3,0,00000", "UNCONNECTED|HDCP OFF")>
    Public Sub SignalAndMonitorCodesFillOneChannel(sent As String, reply As String, expected As String)
        UseModel("DALSAVEL-S32", "1.10.00")
        For i = 1 To 2
            gStatus.Input(i) = New tagInputStatus With {.Status1 = "old", .Status2 = "old", .Status3 = "old"}
            gStatus.Monitor(i) = New tagMonitorStatus With {.Status1 = "old", .Status2 = "old"}
            gInputTiming(i).Signal = True
        Next
        mCheckMessage(reply, sent)
        Dim actual = If(sent.StartsWith("@GIS"),
            String.Join("|", gStatus.Input(2).Status1, gStatus.Input(2).Status2, gStatus.Input(2).Status3, gInputTiming(2).Signal),
            gStatus.Monitor(2).Status1 & "|" & gStatus.Monitor(2).Status2)
        Assert.Equal(expected, actual)
        Assert.Equal("old", gStatus.Input(1).Status1)
        Assert.Equal("old", gStatus.Monitor(1).Status1)
    End Sub

    ' Bitmap position: one list before firmware 1.01, four slots per output from 1.01 on.
    <Theory>
    <InlineData("1.00.00", "@GZP", "3", 0, 3)>
    <InlineData("1.00.00", "@GZP,2", "1,2,3,4", 3, 0)>
    <InlineData("1.10.00", "@GZP,2", "1,2,3,4", 3, 4)>
    <InlineData("1.10.00", "@GZP", "3", 0, 0)>
    Public Sub BitmapLayoutFollowsFirmwareVersion(version As String, sent As String, values As String, slot As Integer, expected As Integer)
        UseModel("DALSAVEL-S32", version)
        For s = 0 To 3
            gBitmapConfig(1, s).Position = 0
        Next
        mCheckMessage(sent & "," & If(sent = "@GZP", "0," & values & "," & Zeros(30), values), sent)
        Assert.Equal(expected, gBitmapConfig(1, slot).Position)
    End Sub

    ' -1 (none) and -2 (not applicable) in a list reply switch the edit form's control off.
    <Theory>
    <InlineData("DALSAVEL-S32", "frmVideoInputSettingEdit", "@GDT", "-1", "grpSignalCheck")>
    <InlineData("DALSAVEL-S32", "frmVideoInputSettingEdit", "@GHE", "-1", "cmbHDCP")>
    <InlineData("DALSAVEL-32", "frmVideoOutputSettingEdit", "@GEQ", "-2", "cmbEqualizer")>
    <InlineData("DALSAVEL-32", "frmVideoOutputSettingEdit", "@GEQ", "1", "")>
    Public Sub NoneAndNotApplicableDisableTheControl(model As String, form As String, sent As String, value As String, disabled As String)
        UseModel(model, "3.00.00")
        gChannelNo = 1
        gInput.InputPort(0).Clear()
        gOutput.OutputPort(0).Clear()
        mCheckMessage(sent & "," & Zeros(32, value & ","), sent)
        Using f As Form = Activator.CreateInstance(Type.GetType("LorbeLio." & form & ", LorbeLio"))
            f.GetType().GetMethod("DisplayMe", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            Dim c As Control = f.Controls.Find(If(disabled = "", "cmbEqualizer", disabled), True)(0)
            Assert.Equal(disabled = "", c.Enabled)
        End Using
    End Sub

    ' frmVideoInputTimingEdit refuses a horizontal size that leaves less than 150 pixels of the
    ' input picture (the width comes from the @GIS signal code).
    <Theory>
    <InlineData(1770, True)>
    <InlineData(1800, False)>
    Public Sub InputSizeOutOfRangeIsRefused(size As Integer, accepted As Boolean)
        UseModel("DALSAVEL-S32", "1.10.00")
        mCheckMessage("@GIS,1,0,H04C23", "@GIS,1,0")
        Assert.Equal(accepted, ParamLimitInput(New NumericUpDown With {.Name = "NumHSize"}, 0, size))
    End Sub

    ' A reply that does not echo the command, is short or carries a non-number changes nothing.
    <Theory>
    <InlineData("@GEF,2", "@GEF,3,1,2,3,4,0,100,100,100,100,10,0,0,100")>
    <InlineData("@GEF,2", "@GEF,2,1,2,3,4,0,100,100,100,100,10,0,0")>
    <InlineData("@GEF,2", "@GEF,2,1,2,3,4,0,100,100,100,100,10,0,0,x")>
    <InlineData("@SPI,2,5,6", "@SPI,2,5,7")>
    Public Sub WrongOrShortReplyLeavesState(sent As String, reply As String)
        gInputTiming(1).H_POS = -9
        mCheckMessage(reply, sent)
        Assert.Equal(-9, gInputTiming(1).H_POS)
        mCheckMessage(sent & If(sent.StartsWith("@G"), ",1,2,3,4,0,100,100,100,100,10,0,0,100", ""), sent)
        Assert.NotEqual(-9, gInputTiming(1).H_POS)
    End Sub

End Class

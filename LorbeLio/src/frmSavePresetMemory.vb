Public Class frmSavePresetMemory
    ''' <summary>
    ''' Is 0 while Load is building the arrays and 2 once it has finished; SendMe ignores every
    ''' click unless it is 2, so no command can go out from a half-initialised form.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Keeps the form height as it was at load, before VisibleMe may shrink it for a DALSAVEL-16
    ''' machine.
    ''' </summary>
    Private stHeight As Integer
    ''' <summary>
    ''' An upper bound of 63 gives 64 elements, and index i holds the control for slot i + 1. Every
    ''' element stays Nothing until SetControls runs.
    ''' </summary>
    Private stLabel(63) As System.Windows.Forms.Label
    Private stButton(63) As System.Windows.Forms.Button

    ''' <summary>
    ''' Must run after SetControls, because it reads all 64 entries of stLabel and stButton and an
    ''' unset entry would throw a NullReferenceException.
    ''' </summary>
    Private Sub VisibleMe()
        Dim i As Integer
        Dim j As Integer
        Dim s As Integer

        ' Slot i + 1 takes its visibility flag from stCheck(159 + i), so slots 1 to 64 read
        ' entries 159 through 222.
        s = 159
        ' Each slot takes two consecutive stName entries starting at 257. Slot 1 (i = 0) uses 257
        ' and 258, and slot 64 (i = 63) uses 257 + 126 = 383 and 384.
        j = 257

        For i = 0 To 64 - 1
            ' The label and the button read the same flag, so a slot's pair is always shown or
            ' hidden together.
            stLabel(i).Visible = stCheck(s + i)
            stButton(i).Visible = stCheck(s + i)
            ' The caption is set even when the button is hidden, so it is already correct if the
            ' button is made visible later. The two stName entries become two lines, joined by
            ' vbNewLine.
            stButton(i).Text = stName(j + (i * 2)) & vbNewLine & stName(j + (i * 2) + 1)
        Next

        ' InStr returns the match position, and any nonzero value counts as True. The comparison
        ' is binary, so it is case-sensitive and "dalsavel-16" would not match.
        If InStr(stGIVMachineName, "DALSAVEL-16", CompareMethod.Binary) Then
            ' DALSAVEL-16 shrinks both width and height to hide the unused rows and columns. DALSAVEL-32
            ' narrows only the width, and DALSAVEL-64 keeps the designer size.
            Me.Width = 440
            Me.Height = 303
        ElseIf InStr(stGIVMachineName, "DALSAVEL-32", CompareMethod.Binary) Then
            ' Only the width changes here, so the form keeps whatever height it had when it
            ' loaded.
            Me.Width = 440
        ElseIf InStr(stGIVMachineName, "DALSAVEL-64", CompareMethod.Binary) Then
        End If
    End Sub

    ''' <summary>
    ''' pNo is the 1-based slot number, 1 to 64, supplied by the click handlers. It is used
    ''' unchanged in the dialog titles and in the command text.
    ''' </summary>
    Private Sub SendMe(ByVal pNo As Integer)
        Dim SendMessage As String
        Dim ReceiveMessage As String

        ' Leaves before anything is shown if Load has not completed.
        If LoadFlag <> 2 Then Exit Sub
        ' In demo mode, or after gTimeOutFlag has been set, a click does nothing at all: no
        ' prompt, no command and no message.
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        ' The confirmation title is the preset-memory resource string followed by a space and the
        ' slot number. Cancel leaves without sending anything.
        If MsgBox(My.Resources.STR037, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, My.Resources.STR_PRESET_MEMORY & " " & pNo) = MsgBoxResult.Cancel Then Exit Sub

        ' For slot 12 the command text is "@SPM,12".
        SendMessage = "@SPM," & pNo
        ' The reply comes back as a string. An empty reply is treated as failure by the test
        ' below.
        ReceiveMessage = mSendMessage(SendMessage, True, 3000)

        ' The save counts as done only when the reply text is not empty and occurs inside the sent
        ' command.
        ' Otherwise no message is shown and the dialog stays open so another slot can be tried.
        If ReceiveMessage <> "" AndAlso InStr(SendMessage, ReceiveMessage) Then
            ' MsgBox is modal, so the form closes only after the user has dismissed the success
            ' message.
            MsgBox(My.Resources.STR038, MsgBoxStyle.Information, My.Resources.STR_PRESET_MEMORY & " " & pNo)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each handler passes a fixed slot number that is one greater than the array index SetControls
    ''' gives the same button. If a button is renumbered, its handler, its array index and the
    ''' stCheck and stName offsets in VisibleMe must all change together.
    ''' </summary>
    Private Sub btnMem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem1.Click
        SendMe(1)
    End Sub

    Private Sub btnMem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem2.Click
        SendMe(2)
    End Sub

    Private Sub btnMem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem3.Click
        SendMe(3)
    End Sub

    Private Sub btnMem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem4.Click
        SendMe(4)
    End Sub

    Private Sub btnMem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem5.Click
        SendMe(5)
    End Sub

    Private Sub btnMem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem6.Click
        SendMe(6)
    End Sub

    Private Sub btnMem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem7.Click
        SendMe(7)
    End Sub

    Private Sub btnMem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem8.Click
        SendMe(8)
    End Sub

    Private Sub btnMem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem9.Click
        SendMe(9)
    End Sub

    Private Sub btnMem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem10.Click
        SendMe(10)
    End Sub

    Private Sub btnMem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem11.Click
        SendMe(11)
    End Sub

    Private Sub btnMem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem12.Click
        SendMe(12)
    End Sub

    Private Sub btnMem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem13.Click
        SendMe(13)
    End Sub

    Private Sub btnMem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem14.Click
        SendMe(14)
    End Sub

    Private Sub btnMem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem15.Click
        SendMe(15)
    End Sub

    Private Sub btnMem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem16.Click
        SendMe(16)
    End Sub

    Private Sub btnMem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem17.Click
        SendMe(17)
    End Sub

    Private Sub btnMem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem18.Click
        SendMe(18)
    End Sub

    Private Sub btnMem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem19.Click
        SendMe(19)
    End Sub

    Private Sub btnMem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem20.Click
        SendMe(20)
    End Sub

    Private Sub btnMem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem21.Click
        SendMe(21)
    End Sub

    Private Sub btnMem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem22.Click
        SendMe(22)
    End Sub

    Private Sub btnMem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem23.Click
        SendMe(23)
    End Sub

    Private Sub btnMem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem24.Click
        SendMe(24)
    End Sub

    Private Sub btnMem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem25.Click
        SendMe(25)
    End Sub

    Private Sub btnMem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem26.Click
        SendMe(26)
    End Sub

    Private Sub btnMem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem27.Click
        SendMe(27)
    End Sub

    Private Sub btnMem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem28.Click
        SendMe(28)
    End Sub

    Private Sub btnMem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem29.Click
        SendMe(29)
    End Sub

    Private Sub btnMem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem30.Click
        SendMe(30)
    End Sub

    Private Sub btnMem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem31.Click
        SendMe(31)
    End Sub

    Private Sub btnMem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem32.Click
        SendMe(32)
    End Sub

    Private Sub btnMem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem33.Click
        SendMe(33)
    End Sub

    Private Sub btnMem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem34.Click
        SendMe(34)
    End Sub

    Private Sub btnMem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem35.Click
        SendMe(35)
    End Sub

    Private Sub btnMem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem36.Click
        SendMe(36)
    End Sub

    Private Sub btnMem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem37.Click
        SendMe(37)
    End Sub

    Private Sub btnMem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem38.Click
        SendMe(38)
    End Sub

    Private Sub btnMem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem39.Click
        SendMe(39)
    End Sub

    Private Sub btnMem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem40.Click
        SendMe(40)
    End Sub

    Private Sub btnMem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem41.Click
        SendMe(41)
    End Sub

    Private Sub btnMem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem42.Click
        SendMe(42)
    End Sub

    Private Sub btnMem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem43.Click
        SendMe(43)
    End Sub

    Private Sub btnMem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem44.Click
        SendMe(44)
    End Sub

    Private Sub btnMem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem45.Click
        SendMe(45)
    End Sub

    Private Sub btnMem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem46.Click
        SendMe(46)
    End Sub

    Private Sub btnMem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem47.Click
        SendMe(47)
    End Sub

    Private Sub btnMem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem48.Click
        SendMe(48)
    End Sub

    Private Sub btnMem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem49.Click
        SendMe(49)
    End Sub

    Private Sub btnMem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem50.Click
        SendMe(50)
    End Sub

    Private Sub btnMem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem51.Click
        SendMe(51)
    End Sub

    Private Sub btnMem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem52.Click
        SendMe(52)
    End Sub

    Private Sub btnMem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem53.Click
        SendMe(53)
    End Sub

    Private Sub btnMem54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem54.Click
        SendMe(54)
    End Sub

    Private Sub btnMem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem55.Click
        SendMe(55)
    End Sub

    Private Sub btnMem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem56.Click
        SendMe(56)
    End Sub

    Private Sub btnMem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem57.Click
        SendMe(57)
    End Sub

    Private Sub btnMem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem58.Click
        SendMe(58)
    End Sub

    Private Sub btnMem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem59.Click
        SendMe(59)
    End Sub

    Private Sub btnMem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem60.Click
        SendMe(60)
    End Sub

    Private Sub btnMem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem61.Click
        SendMe(61)
    End Sub

    Private Sub btnMem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem62.Click
        SendMe(62)
    End Sub

    Private Sub btnMem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem63.Click
        SendMe(63)
    End Sub

    ''' <summary>
    ''' The last slot. 64 is the highest number SendMe receives, which matches the 64 array entries.
    ''' </summary>
    Private Sub btnMem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem64.Click
        SendMe(64)
    End Sub

    ''' <summary>
    ''' Copies each designer pair lblMemN and btnMemN into stLabel(N - 1) and stButton(N - 1), so
    ''' that VisibleMe can work on the slots in a loop. Calling it again only stores the same
    ''' references again.
    ''' </summary>
    Public Sub SetControls()
        stLabel(0) = lblMem1
        stButton(0) = btnMem1
        stLabel(1) = lblMem2
        stButton(1) = btnMem2
        stLabel(2) = lblMem3
        stButton(2) = btnMem3
        stLabel(3) = lblMem4
        stButton(3) = btnMem4
        stLabel(4) = lblMem5
        stButton(4) = btnMem5
        stLabel(5) = lblMem6
        stButton(5) = btnMem6
        stLabel(6) = lblMem7
        stButton(6) = btnMem7
        stLabel(7) = lblMem8
        stButton(7) = btnMem8
        stLabel(8) = lblMem9
        stButton(8) = btnMem9
        stLabel(9) = lblMem10
        stButton(9) = btnMem10
        stLabel(10) = lblMem11
        stButton(10) = btnMem11
        stLabel(11) = lblMem12
        stButton(11) = btnMem12
        stLabel(12) = lblMem13
        stButton(12) = btnMem13
        stLabel(13) = lblMem14
        stButton(13) = btnMem14
        stLabel(14) = lblMem15
        stButton(14) = btnMem15
        stLabel(15) = lblMem16
        stButton(15) = btnMem16
        stLabel(16) = lblMem17
        stButton(16) = btnMem17
        stLabel(17) = lblMem18
        stButton(17) = btnMem18
        stLabel(18) = lblMem19
        stButton(18) = btnMem19
        stLabel(19) = lblMem20
        stButton(19) = btnMem20
        stLabel(20) = lblMem21
        stButton(20) = btnMem21
        stLabel(21) = lblMem22
        stButton(21) = btnMem22
        stLabel(22) = lblMem23
        stButton(22) = btnMem23
        stLabel(23) = lblMem24
        stButton(23) = btnMem24
        stLabel(24) = lblMem25
        stButton(24) = btnMem25
        stLabel(25) = lblMem26
        stButton(25) = btnMem26
        stLabel(26) = lblMem27
        stButton(26) = btnMem27
        stLabel(27) = lblMem28
        stButton(27) = btnMem28
        stLabel(28) = lblMem29
        stButton(28) = btnMem29
        stLabel(29) = lblMem30
        stButton(29) = btnMem30
        stLabel(30) = lblMem31
        stButton(30) = btnMem31
        stLabel(31) = lblMem32
        stButton(31) = btnMem32
        stLabel(32) = lblMem33
        stButton(32) = btnMem33
        stLabel(33) = lblMem34
        stButton(33) = btnMem34
        stLabel(34) = lblMem35
        stButton(34) = btnMem35
        stLabel(35) = lblMem36
        stButton(35) = btnMem36
        stLabel(36) = lblMem37
        stButton(36) = btnMem37
        stLabel(37) = lblMem38
        stButton(37) = btnMem38
        stLabel(38) = lblMem39
        stButton(38) = btnMem39
        stLabel(39) = lblMem40
        stButton(39) = btnMem40
        stLabel(40) = lblMem41
        stButton(40) = btnMem41
        stLabel(41) = lblMem42
        stButton(41) = btnMem42
        stLabel(42) = lblMem43
        stButton(42) = btnMem43
        stLabel(43) = lblMem44
        stButton(43) = btnMem44
        stLabel(44) = lblMem45
        stButton(44) = btnMem45
        stLabel(45) = lblMem46
        stButton(45) = btnMem46
        stLabel(46) = lblMem47
        stButton(46) = btnMem47
        stLabel(47) = lblMem48
        stButton(47) = btnMem48
        stLabel(48) = lblMem49
        stButton(48) = btnMem49
        stLabel(49) = lblMem50
        stButton(49) = btnMem50
        stLabel(50) = lblMem51
        stButton(50) = btnMem51
        stLabel(51) = lblMem52
        stButton(51) = btnMem52
        stLabel(52) = lblMem53
        stButton(52) = btnMem53
        stLabel(53) = lblMem54
        stButton(53) = btnMem54
        stLabel(54) = lblMem55
        stButton(54) = btnMem55
        stLabel(55) = lblMem56
        stButton(55) = btnMem56
        stLabel(56) = lblMem57
        stButton(56) = btnMem57
        stLabel(57) = lblMem58
        stButton(57) = btnMem58
        stLabel(58) = lblMem59
        stButton(58) = btnMem59
        stLabel(59) = lblMem60
        stButton(59) = btnMem60
        stLabel(60) = lblMem61
        stButton(60) = btnMem61
        stLabel(61) = lblMem62
        stButton(61) = btnMem62
        stLabel(62) = lblMem63
        stButton(62) = btnMem63
        stLabel(63) = lblMem64
        stButton(63) = btnMem64
    End Sub

    ''' <summary>
    ''' Clears the task entry that Load set, so the flag stays raised for the whole life of the form
    ''' instance, however the form is closed.
    ''' </summary>
    Private Sub frmSavePresetMemory_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_PRESETMEMORY_SAVE) = False
    End Sub

    ''' <summary>
    ''' The order matters: first the task flag, then the arrays, then VisibleMe, which needs the
    ''' arrays, and only then LoadFlag = 2, which lets SendMe act.
    ''' </summary>
    Private Sub frmSavePresetMemory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps SendMe disabled while the controls are being set up.
        LoadFlag = 0

        'This Getting Original Hight
        stHeight = Me.Height

        ' Raised here and lowered only in the Disposed handler.
        gTaskFlag(TASK_PRESETMEMORY_SAVE) = True
        ' Must come before VisibleMe, which dereferences every array entry.
        SetControls()

        ' Sets visibility, captions and form size from the shared tables before the user can click
        ' anything.
        VisibleMe()
        ' From this point, button clicks reach the device.
        LoadFlag = 2
    End Sub
End Class

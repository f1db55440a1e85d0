Public Class frmBmp
    Private LoadFlag As Integer
    ''' <summary>
    ''' Working copy of the four bitmap slots of output gChannelNo. Status and PowerOnBitmap live in
    ''' slot 0; colour, aspect and position are per slot on Bitmap4 firmware and in slot 0 otherwise.
    ''' gBitmapConfig takes it over only after the unit acknowledged the send.
    ''' </summary>
    Private wCfg(3) As tagBitmapConfig
    Private wSlot As Integer

    Private Sub frmBmp_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_BMPDISP) = False
    End Sub

    Private Sub frmBmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFlag = 0
        gTaskFlag(TASK_BMPDISP) = True
        Me.Text = My.Resources.STR_OUT & " " & gChannelNo
        cmbBitmap.Items.AddRange(New Object() {My.Resources.STR_OFF, My.Resources.Bitmap1})
        If IsBitmap4FarmVersion() Then
            cmbBitmap.Items.AddRange(New Object() {My.Resources.Bitmap2, My.Resources.Bitmap3, My.Resources.Bitmap4})
        End If
        lblSlot.Visible = IsBitmap4FarmVersion()
        cmbSlot.Visible = IsBitmap4FarmVersion()
        cmbAspect.Items.AddRange(New Object() {My.Resources.STR_AUTO, My.Resources.STR_FULL, My.Resources.STR174})
        cmbPowerOn.Items.AddRange(New Object() {My.Resources.STR_OFF, My.Resources.STR_ON})
        For k As Integer = 0 To 3
            wCfg(k) = gBitmapConfig(gChannelNo - 1, k)
        Next
        SetIndex(cmbBitmap, wCfg(0).Status)
        SetIndex(cmbPowerOn, wCfg(0).PowerOnBitmap)
        wSlot = 0
        cmbSlot.SelectedIndex = 0
        DisplaySlot()
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' A value outside the list (such as -2, not applicable) leaves the combo without a selection.
    ''' </summary>
    Private Sub SetIndex(pCmb As ComboBox, pValue As Integer)
        pCmb.SelectedIndex = IIf(pValue >= 0 AndAlso pValue < pCmb.Items.Count, pValue, -1)
    End Sub

    Private Sub DisplaySlot()
        mSetValue(NumR, wCfg(wSlot).Red)
        mSetValue(NumG, wCfg(wSlot).Green)
        mSetValue(NumB, wCfg(wSlot).Blue)
        SetIndex(cmbAspect, wCfg(wSlot).Aspect)
        SetIndex(cmbPosition, wCfg(wSlot).Position)
    End Sub

    Private Sub StoreMe()
        wCfg(wSlot).Red = NumR.Value
        wCfg(wSlot).Green = NumG.Value
        wCfg(wSlot).Blue = NumB.Value
        wCfg(wSlot).Aspect = cmbAspect.SelectedIndex
        wCfg(wSlot).Position = cmbPosition.SelectedIndex
        wCfg(0).Status = cmbBitmap.SelectedIndex
        wCfg(0).PowerOnBitmap = cmbPowerOn.SelectedIndex
    End Sub

    Private Sub cmbSlot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSlot.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        StoreMe()
        wSlot = cmbSlot.SelectedIndex
        DisplaySlot()
    End Sub

    ''' <summary>
    ''' Sends the settings with the commands frmBmpList's paste uses; with Bitmap4 firmware colour,
    ''' aspect and position go per slot k ("@SBB,o,k,r,g,b"). Negative values (not applicable) are
    ''' not sent. @SBM is acknowledged by its first four characters, the others by their echo.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim n As Integer = gChannelNo
        Dim cmds As New List(Of String)
        Dim wSlotMax As Integer = IIf(IsBitmap4FarmVersion(), 3, 0)
        If wCfg(0).Status >= 0 Then cmds.Add("@SBM," & n & "," & wCfg(0).Status)
        For k As Integer = 0 To wSlotMax
            Dim ch As String = n & IIf(wSlotMax = 3, "," & (k + 1), "")
            If wCfg(k).Red >= 0 And wCfg(k).Green >= 0 And wCfg(k).Blue >= 0 Then
                cmds.Add("@SBB," & ch & "," & wCfg(k).Red & "," & wCfg(k).Green & "," & wCfg(k).Blue)
            End If
            If wCfg(k).Aspect >= 0 Then cmds.Add("@SBT," & ch & "," & wCfg(k).Aspect)
            If wCfg(k).Position >= 0 Then cmds.Add("@SZP," & ch & "," & wCfg(k).Position)
        Next
        If wCfg(0).PowerOnBitmap >= 0 Then cmds.Add("@SPB," & n & "," & wCfg(0).PowerOnBitmap)
        Return mSendCommands(cmds)
    End Function

    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        If LoadFlag <> 2 Then Exit Sub
        StoreMe()
        If SaveMe() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        For k As Integer = 0 To 3
            gBitmapConfig(gChannelNo - 1, k) = wCfg(k)
        Next
        gSetFlag(TASK_BMPDISP) = True
        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        Me.Close()
    End Sub

End Class

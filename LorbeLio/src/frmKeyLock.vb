' Edits three key-lock settings (channel, menu and preset load) and sends them to the device as
' one "@SLM" message. Load copies gOthers.KeyLock into the checkboxes, then sets LoadFlag to 2.
' Every handler does nothing until then, so the load-time checkbox changes do not count as edits.
' DiffFlag and btnApply.Enabled are always changed together through mClearDiffFlag and
' mSetDiffFlag. SaveMe sends the message and clears DiffFlag only on success.
' gTaskFlag(eTask.frmEtc) is True from the end of Load until the form is disposed.
Option Explicit On


Public Class frmKeyLock
    ''' <summary>
    ''' 0 while Load runs, 2 once the form is ready; each handler exits early unless it is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' True when a checkbox changed after Load or after the last successful save.
    ''' </summary>
    Dim DiffFlag As Boolean


    Private Sub frmEtc_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Clears the flag that Load sets as its last step.
        gTaskFlag(eTask.frmEtc) = False
    End Sub

    Private Sub frmEtc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0
        DiffFlag = False
        ' Both channel boxes share one position. Only one is shown, chosen by whether the machine
        ' name contains "DALSAVEL-16".
        chkCh16.Location = chkCh.Location
        ' A stored value of 1 checks the boxes; any other value unchecks them. Both channel boxes
        ' are set, so whichever one is shown matches the stored value.
        If gOthers.KeyLock(eKeyLock.Channel) = 1 Then
            chkCh.Checked = True
            chkCh16.Checked = True
        Else
            chkCh.Checked = False
            chkCh16.Checked = False
        End If
        If gOthers.KeyLock(eKeyLock.Menu) = 1 Then
            chkMenu.Checked = True
        Else
            chkMenu.Checked = False
        End If
        If gOthers.KeyLock(eKeyLock.PESETLoad) = 1 Then
            chkPresetLoad.Checked = True
        Else
            chkPresetLoad.Checked = False
        End If
        ' InStr returns 0 when the text is absent. So on a matching machine name, chkCh is hidden
        ' and chkCh16 stays visible.
        If InStr(stGIVMachineName, "DALSAVEL-16") <> 0 Then
            chkCh.Visible = False
        Else
            chkCh16.Visible = False
        End If

        ' The Checked assignments above fire CheckedChanged while LoadFlag is 0, and those
        ' handlers exit early. Apply therefore starts disabled.
        mClearDiffFlag(DiffFlag, btnApply)
        LoadFlag = 2
        gTaskFlag(eTask.frmEtc) = True
    End Sub

    ''' <summary>
    ''' ByRef lets the form's own DiffFlag field be reset along with the button.
    ''' </summary>
    Sub mClearDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As Button)
        pDiffFlag = False
        pButton.Enabled = False
    End Sub

    Sub mSetDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As Button)
        pDiffFlag = True
        pButton.Enabled = True
    End Sub

    Private Function SaveMe() As Boolean
        Dim ReturnString As String
        ' Holds indices 0 to 6, addressed by eKeyLock members.
        Dim pass(6) As Integer
        SaveMe = False
        ' Reads whichever channel box Load left visible.
        If chkCh.Visible = True Then
            pass(eKeyLock.Channel) = IIf(chkCh.Checked, 1, 0)
        Else
            pass(eKeyLock.Channel) = IIf(chkCh16.Checked, 1, 0)
        End If
        pass(eKeyLock.Menu) = IIf(chkMenu.Checked, 1, 0)
        pass(eKeyLock.PESETLoad) = IIf(chkPresetLoad.Checked, 1, 0)
        If mOpen() Then
            ' For example, channel checked, menu unchecked and preset checked give "@SLM,1,0,1".
            ReturnString = "@SLM," & pass(eKeyLock.Channel) & "," & pass(eKeyLock.Menu) & "," & pass(eKeyLock.PESETLoad)
            ' Success means the reply contains the exact sent text. On failure, and also when
            ' mOpen fails, the result stays False and DiffFlag stays set.
            If InStr(mSendMessage(ReturnString, True, 3000), ReturnString) = 0 Then
                mClose()
            Else
                mClose()
                mClearDiffFlag(DiffFlag, btnApply)
                SaveMe = True
            End If

        End If
    End Function

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub

        ' A failed save leaves Apply enabled so it can be retried.
        If SaveMe() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        If LoadFlag <> 2 Then Exit Sub
        ' With no pending changes, OK just closes. With changes, Cancel in the prompt keeps the
        ' form open unsaved.
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If
        If SaveMe() Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else
            ' The form stays open so the edits are not lost.
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) ' Save Failed
        End If
    End Sub


    ''' <summary>
    ''' Every change handler only marks a pending change and enables Apply.
    ''' </summary>
    Private Sub chkCh_CheckedChanged(sender As Object, e As EventArgs) Handles chkCh.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub chkSwitch_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPattern_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkMenu_CheckedChanged(sender As Object, e As EventArgs) Handles chkMenu.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommand_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkDisplay_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkBuzzer_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPresetLoad_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresetLoad.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommandMode_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCh16_CheckedChanged(sender As Object, e As EventArgs) Handles chkCh16.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
End Class

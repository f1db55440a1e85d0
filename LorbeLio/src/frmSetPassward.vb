Public Class frmSetPassward

    Private Sub frmSetPassward_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_SETPASSWARD) = False
    End Sub

    Private Sub frmSetPassward_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_SETPASSWARD) = True
        chkPassward.Checked = stPasswardFlag
        chkPassward_CheckedChanged(sender, e)
    End Sub

    Private Sub chkPassward_CheckedChanged(sender As Object, e As EventArgs) Handles chkPassward.CheckedChanged
        txPassward.Enabled = chkPassward.Checked
        txConfirm.Enabled = chkPassward.Checked
    End Sub

    ''' <summary>
    ''' A new password needs a non-empty entry repeated in the confirmation box. Clearing the check
    ''' turns the password off. Either way the result is saved through mSaveMe.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If chkPassward.Checked Then
            If txPassward.Text = "" OrElse txPassward.Text <> txConfirm.Text Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            stPassWard = txPassward.Text
            stPasswardFlag = True
        Else
            stPassWard = ""
            stPasswardFlag = False
        End If
        mSaveMe()
        MsgBox(My.Resources.STR038, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class

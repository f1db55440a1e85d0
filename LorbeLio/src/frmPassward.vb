Public Class frmPassward

    Private Sub frmPassward_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only a matching entry sets the flag, so closing the dialog any other way refuses.
        stSetPassWardFlag = False
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' stPassWard holds the stored password as mReadMe reads it back.
        If txPassward.Text = "" OrElse txPassward.Text <> stPassWard Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txPassward.SelectAll()
            txPassward.Focus()
            Exit Sub
        End If
        stSetPassWardFlag = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class

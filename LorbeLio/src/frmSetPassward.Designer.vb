<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSetPassward
    Inherits Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.chkPassward = New CheckBox()
        Me.Label1 = New Label()
        Me.txPassward = New TextBox()
        Me.Label2 = New Label()
        Me.txConfirm = New TextBox()
        Me.OK_Button = New Button()
        Me.Cancel_Button = New Button()
        Me.SuspendLayout()
        Me.chkPassward.AutoSize = True
        Me.chkPassward.Location = New Point(16, 14)
        Me.chkPassward.Name = "chkPassward"
        Me.chkPassward.Text = "Use a password"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "New password"
        Me.txPassward.Location = New Point(130, 44)
        Me.txPassward.MaxLength = 4
        Me.txPassward.Name = "txPassward"
        Me.txPassward.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txPassward.Size = New Size(110, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(16, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Confirm"
        Me.txConfirm.Location = New Point(130, 74)
        Me.txConfirm.MaxLength = 4
        Me.txConfirm.Name = "txConfirm"
        Me.txConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txConfirm.Size = New Size(110, 20)
        Me.OK_Button.Location = New Point(84, 110)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New Size(75, 25)
        Me.OK_Button.Text = "OK"
        Me.Cancel_Button.DialogResult = DialogResult.Cancel
        Me.Cancel_Button.Location = New Point(165, 110)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New Size(260, 150)
        Me.Controls.Add(Me.chkPassward)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txPassward)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txConfirm)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetPassward"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkPassward As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txPassward As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txConfirm As TextBox
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUserShare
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
        Me.chkShare = New CheckBox()
        Me.txFileName = New TextBox()
        Me.btnFileOpen = New Button()
        Me.OK_Button = New Button()
        Me.Cancel_Button = New Button()
        Me.SuspendLayout()
        Me.chkShare.AutoSize = True
        Me.chkShare.Location = New Point(16, 14)
        Me.chkShare.Name = "chkShare"
        Me.chkShare.Text = "Use a common settings file"
        Me.txFileName.Location = New Point(16, 44)
        Me.txFileName.Name = "txFileName"
        Me.txFileName.Size = New Size(330, 20)
        Me.btnFileOpen.Location = New Point(352, 42)
        Me.btnFileOpen.Name = "btnFileOpen"
        Me.btnFileOpen.Size = New Size(32, 24)
        Me.btnFileOpen.Text = "..."
        Me.OK_Button.Location = New Point(228, 80)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New Size(75, 25)
        Me.OK_Button.Text = "OK"
        Me.Cancel_Button.DialogResult = DialogResult.Cancel
        Me.Cancel_Button.Location = New Point(309, 80)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New Size(75, 25)
        Me.Cancel_Button.Text = "Cancel"
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New Size(400, 120)
        Me.Controls.Add(Me.chkShare)
        Me.Controls.Add(Me.txFileName)
        Me.Controls.Add(Me.btnFileOpen)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserShare"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Share settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkShare As CheckBox
    Friend WithEvents txFileName As TextBox
    Friend WithEvents btnFileOpen As Button
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
End Class

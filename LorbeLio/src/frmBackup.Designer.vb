<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBackup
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
        Me.Label1 = New Label()
        Me.txFileName = New TextBox()
        Me.btnFileOpen = New Button()
        Me.pnl = New Panel()
        Me.lblInfo = New Label()
        Me.ProgressBar1 = New ProgressBar()
        Me.btnOK = New Button()
        Me.Button1 = New Button()
        Me.pnl.SuspendLayout()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Backup file"
        Me.txFileName.Location = New Point(16, 34)
        Me.txFileName.Name = "txFileName"
        Me.txFileName.Size = New Size(330, 20)
        Me.btnFileOpen.Location = New Point(352, 32)
        Me.btnFileOpen.Name = "btnFileOpen"
        Me.btnFileOpen.Size = New Size(32, 24)
        Me.btnFileOpen.Text = "..."
        Me.pnl.Controls.Add(Me.lblInfo)
        Me.pnl.Controls.Add(Me.ProgressBar1)
        Me.pnl.Location = New Point(16, 62)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New Size(368, 44)
        Me.pnl.Visible = False
        Me.lblInfo.Location = New Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New Size(368, 18)
        Me.ProgressBar1.Location = New Point(0, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New Size(368, 20)
        Me.btnOK.Location = New Point(228, 114)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New Size(75, 25)
        Me.btnOK.Text = "OK"
        Me.Button1.DialogResult = DialogResult.Cancel
        Me.Button1.Location = New Point(309, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New Size(75, 25)
        Me.Button1.Text = "Cancel"
        Me.CancelButton = Me.Button1
        Me.ClientSize = New Size(400, 152)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txFileName)
        Me.Controls.Add(Me.btnFileOpen)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackup"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Backup"
        Me.pnl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txFileName As TextBox
    Friend WithEvents btnFileOpen As Button
    Friend WithEvents pnl As Panel
    Friend WithEvents lblInfo As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents btnOK As Button
    Friend WithEvents Button1 As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVersion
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
        Me.lblSystem = New Label()
        Me.lblMachine = New Label()
        Me.lblVersion = New Label()
        Me.lblModel = New Label()
        Me.OK_Button = New Button()
        Me.SuspendLayout()
        Me.lblSystem.Font = New Font(Me.Font.FontFamily, 12.0!, FontStyle.Bold)
        Me.lblSystem.Location = New Point(20, 16)
        Me.lblSystem.Name = "lblSystem"
        Me.lblSystem.Size = New Size(320, 24)
        Me.lblMachine.Location = New Point(20, 44)
        Me.lblMachine.Name = "lblMachine"
        Me.lblMachine.Size = New Size(320, 20)
        Me.lblVersion.Location = New Point(20, 68)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New Size(320, 20)
        Me.lblModel.Location = New Point(20, 96)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New Size(320, 20)
        Me.OK_Button.DialogResult = DialogResult.OK
        Me.OK_Button.Location = New Point(265, 128)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New Size(75, 25)
        Me.OK_Button.Text = "OK"
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New Size(360, 168)
        Me.Controls.Add(Me.lblSystem)
        Me.Controls.Add(Me.lblMachine)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = MACHINE_NAME
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSystem As Label
    Friend WithEvents lblMachine As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblModel As Label
    Friend WithEvents OK_Button As Button
End Class

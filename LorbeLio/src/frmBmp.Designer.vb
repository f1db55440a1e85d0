<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBmp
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
        Me.lblBitmap = New Label()
        Me.cmbBitmap = New ComboBox()
        Me.lblSlot = New Label()
        Me.cmbSlot = New ComboBox()
        Me.GroupBox1 = New GroupBox()
        Me.NumR = New NumericUpDown()
        Me.NumG = New NumericUpDown()
        Me.NumB = New NumericUpDown()
        Me.lblAspect = New Label()
        Me.cmbAspect = New ComboBox()
        Me.lblPosition = New Label()
        Me.cmbPosition = New ComboBox()
        Me.lblPowerOn = New Label()
        Me.cmbPowerOn = New ComboBox()
        Me.btnFOK = New Button()
        Me.btnFCancel = New Button()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        Me.lblBitmap.AutoSize = True
        Me.lblBitmap.Location = New Point(16, 18)
        Me.lblBitmap.Name = "lblBitmap"
        Me.lblBitmap.Text = "Bitmap"
        Me.cmbBitmap.Location = New Point(130, 14)
        Me.cmbBitmap.Name = "cmbBitmap"
        Me.cmbBitmap.Size = New Size(150, 21)
        Me.cmbBitmap.DropDownStyle = ComboBoxStyle.DropDownList
        Me.lblSlot.AutoSize = True
        Me.lblSlot.Location = New Point(16, 48)
        Me.lblSlot.Name = "lblSlot"
        Me.lblSlot.Text = "Slot"
        Me.cmbSlot.Location = New Point(130, 44)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New Size(150, 21)
        Me.cmbSlot.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSlot.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.GroupBox1.Controls.Add(Me.NumR)
        Me.GroupBox1.Controls.Add(Me.NumG)
        Me.GroupBox1.Controls.Add(Me.NumB)
        Me.GroupBox1.Location = New Point(16, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New Size(264, 56)
        Me.GroupBox1.Text = "Back color"
        Me.NumR.Location = New Point(10, 22)
        Me.NumR.Name = "NumR"
        Me.NumR.Size = New Size(70, 20)
        Me.NumR.Maximum = 255
        Me.NumG.Location = New Point(95, 22)
        Me.NumG.Name = "NumG"
        Me.NumG.Size = New Size(70, 20)
        Me.NumG.Maximum = 255
        Me.NumB.Location = New Point(180, 22)
        Me.NumB.Name = "NumB"
        Me.NumB.Size = New Size(70, 20)
        Me.NumB.Maximum = 255
        Me.lblAspect.AutoSize = True
        Me.lblAspect.Location = New Point(16, 142)
        Me.lblAspect.Name = "lblAspect"
        Me.lblAspect.Text = "Aspect"
        Me.cmbAspect.Location = New Point(130, 138)
        Me.cmbAspect.Name = "cmbAspect"
        Me.cmbAspect.Size = New Size(150, 21)
        Me.cmbAspect.DropDownStyle = ComboBoxStyle.DropDownList
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New Point(16, 172)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Text = "Position"
        Me.cmbPosition.Location = New Point(130, 168)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Size = New Size(150, 21)
        Me.cmbPosition.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbPosition.Items.AddRange(New Object() {"CENTER", "TOP-LEFT", "BOTTOM-LEFT", "TOP-RIGHT", "BOTTOM-RIGHT"})
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Location = New Point(16, 202)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.Text = "Power-on bitmap"
        Me.cmbPowerOn.Location = New Point(130, 198)
        Me.cmbPowerOn.Name = "cmbPowerOn"
        Me.cmbPowerOn.Size = New Size(150, 21)
        Me.cmbPowerOn.DropDownStyle = ComboBoxStyle.DropDownList
        Me.btnFOK.Location = New Point(124, 236)
        Me.btnFOK.Name = "btnFOK"
        Me.btnFOK.Size = New Size(75, 25)
        Me.btnFOK.Text = "OK"
        Me.btnFCancel.Location = New Point(205, 236)
        Me.btnFCancel.Name = "btnFCancel"
        Me.btnFCancel.Size = New Size(75, 25)
        Me.btnFCancel.Text = "Cancel"
        Me.btnFCancel.DialogResult = DialogResult.Cancel
        Me.CancelButton = Me.btnFCancel
        Me.ClientSize = New Size(296, 274)
        Me.Controls.Add(Me.lblBitmap)
        Me.Controls.Add(Me.cmbBitmap)
        Me.Controls.Add(Me.lblSlot)
        Me.Controls.Add(Me.cmbSlot)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAspect)
        Me.Controls.Add(Me.cmbAspect)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.cmbPosition)
        Me.Controls.Add(Me.lblPowerOn)
        Me.Controls.Add(Me.cmbPowerOn)
        Me.Controls.Add(Me.btnFOK)
        Me.Controls.Add(Me.btnFCancel)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBmp"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBitmap As Label
    Friend WithEvents cmbBitmap As ComboBox
    Friend WithEvents lblSlot As Label
    Friend WithEvents cmbSlot As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents NumR As NumericUpDown
    Friend WithEvents NumG As NumericUpDown
    Friend WithEvents NumB As NumericUpDown
    Friend WithEvents lblAspect As Label
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents lblPosition As Label
    Friend WithEvents cmbPosition As ComboBox
    Friend WithEvents lblPowerOn As Label
    Friend WithEvents cmbPowerOn As ComboBox
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnFCancel As Button
End Class

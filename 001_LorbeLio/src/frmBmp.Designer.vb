<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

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
        Me.lblBitmap = New System.Windows.Forms.Label()
        Me.cmbBitmap = New System.Windows.Forms.ComboBox()
        Me.lblSlot = New System.Windows.Forms.Label()
        Me.cmbSlot = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NumR = New System.Windows.Forms.NumericUpDown()
        Me.NumG = New System.Windows.Forms.NumericUpDown()
        Me.NumB = New System.Windows.Forms.NumericUpDown()
        Me.lblAspect = New System.Windows.Forms.Label()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.cmbPosition = New System.Windows.Forms.ComboBox()
        Me.lblPowerOn = New System.Windows.Forms.Label()
        Me.cmbPowerOn = New System.Windows.Forms.ComboBox()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBitmap
        '
        Me.lblBitmap.AutoSize = True
        Me.lblBitmap.Location = New System.Drawing.Point(16, 18)
        Me.lblBitmap.Name = "lblBitmap"
        Me.lblBitmap.Text = "Bitmap"
        '
        'cmbBitmap
        '
        Me.cmbBitmap.Location = New System.Drawing.Point(130, 14)
        Me.cmbBitmap.Name = "cmbBitmap"
        Me.cmbBitmap.Size = New System.Drawing.Size(150, 21)
        Me.cmbBitmap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblSlot
        '
        Me.lblSlot.AutoSize = True
        Me.lblSlot.Location = New System.Drawing.Point(16, 48)
        Me.lblSlot.Name = "lblSlot"
        Me.lblSlot.Text = "Slot"
        '
        'cmbSlot
        '
        Me.cmbSlot.Location = New System.Drawing.Point(130, 44)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New System.Drawing.Size(150, 21)
        Me.cmbSlot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSlot.Items.AddRange(New Object() {"1", "2", "3", "4"})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumR)
        Me.GroupBox1.Controls.Add(Me.NumG)
        Me.GroupBox1.Controls.Add(Me.NumB)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 56)
        Me.GroupBox1.Text = "Back color"
        '
        'NumR
        '
        Me.NumR.Location = New System.Drawing.Point(10, 22)
        Me.NumR.Name = "NumR"
        Me.NumR.Size = New System.Drawing.Size(70, 20)
        Me.NumR.Maximum = 255
        '
        'NumG
        '
        Me.NumG.Location = New System.Drawing.Point(95, 22)
        Me.NumG.Name = "NumG"
        Me.NumG.Size = New System.Drawing.Size(70, 20)
        Me.NumG.Maximum = 255
        '
        'NumB
        '
        Me.NumB.Location = New System.Drawing.Point(180, 22)
        Me.NumB.Name = "NumB"
        Me.NumB.Size = New System.Drawing.Size(70, 20)
        Me.NumB.Maximum = 255
        '
        'lblAspect
        '
        Me.lblAspect.AutoSize = True
        Me.lblAspect.Location = New System.Drawing.Point(16, 142)
        Me.lblAspect.Name = "lblAspect"
        Me.lblAspect.Text = "Aspect"
        '
        'cmbAspect
        '
        Me.cmbAspect.Location = New System.Drawing.Point(130, 138)
        Me.cmbAspect.Name = "cmbAspect"
        Me.cmbAspect.Size = New System.Drawing.Size(150, 21)
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New System.Drawing.Point(16, 172)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Text = "Position"
        '
        'cmbPosition
        '
        Me.cmbPosition.Location = New System.Drawing.Point(130, 168)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Size = New System.Drawing.Size(150, 21)
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.Items.AddRange(New Object() {"CENTER", "TOP-LEFT", "BOTTOM-LEFT", "TOP-RIGHT", "BOTTOM-RIGHT"})
        '
        'lblPowerOn
        '
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Location = New System.Drawing.Point(16, 202)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.Text = "Power-on bitmap"
        '
        'cmbPowerOn
        '
        Me.cmbPowerOn.Location = New System.Drawing.Point(130, 198)
        Me.cmbPowerOn.Name = "cmbPowerOn"
        Me.cmbPowerOn.Size = New System.Drawing.Size(150, 21)
        Me.cmbPowerOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btnFOK
        '
        Me.btnFOK.Location = New System.Drawing.Point(124, 236)
        Me.btnFOK.Name = "btnFOK"
        Me.btnFOK.Size = New System.Drawing.Size(75, 25)
        Me.btnFOK.Text = "OK"
        '
        'btnFCancel
        '
        Me.btnFCancel.Location = New System.Drawing.Point(205, 236)
        Me.btnFCancel.Name = "btnFCancel"
        Me.btnFCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnFCancel.Text = "Cancel"
        Me.btnFCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmBmp
        '
        Me.CancelButton = Me.btnFCancel
        Me.ClientSize = New System.Drawing.Size(296, 274)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBmp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBitmap As System.Windows.Forms.Label
    Friend WithEvents cmbBitmap As System.Windows.Forms.ComboBox
    Friend WithEvents lblSlot As System.Windows.Forms.Label
    Friend WithEvents cmbSlot As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumR As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumG As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumB As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAspect As System.Windows.Forms.Label
    Friend WithEvents cmbAspect As System.Windows.Forms.ComboBox
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents cmbPosition As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOn As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOn As System.Windows.Forms.ComboBox
    Friend WithEvents btnFOK As System.Windows.Forms.Button
    Friend WithEvents btnFCancel As System.Windows.Forms.Button
End Class

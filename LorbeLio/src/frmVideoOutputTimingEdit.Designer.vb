<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputTimingEdit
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
        Me.lblResolution = New Label()
        Me.cmbResolution = New ComboBox()
        Me.chkAuto = New CheckBox()
        Me.lblAspect = New Label()
        Me.cmbAspect = New ComboBox()
        Me.lblTestPattern = New Label()
        Me.cmbTestPattern = New ComboBox()
        Me.lblSizeH = New Label()
        Me.NumSizeH = New NumericUpDown()
        Me.NumSizeV = New NumericUpDown()
        Me.lblPositionH = New Label()
        Me.NumPositionH = New NumericUpDown()
        Me.NumPositionV = New NumericUpDown()
        Me.lblBackR = New Label()
        Me.NumBackR = New NumericUpDown()
        Me.NumBackG = New NumericUpDown()
        Me.NumBackB = New NumericUpDown()
        Me.lblFadeOutIn = New Label()
        Me.cmbFadeOutIn = New ComboBox()
        Me.lblHDCP = New Label()
        Me.cmbHDCP = New ComboBox()
        Me.lblWallH = New Label()
        Me.numWallH = New NumericUpDown()
        Me.numWallV = New NumericUpDown()
        Me.lblWallHPos = New Label()
        Me.numWallHPos = New NumericUpDown()
        Me.numWallVPos = New NumericUpDown()
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1 = New DALSAVEL2SeriesOutputPictureAdjustmentPanel()
        Me.OutputTimingStrip = New Label()
        Me.btnOK = New Button()
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPositionH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPositionV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBackR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBackG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBackB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWallH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWallV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWallHPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWallVPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.lblResolution.AutoSize = True
        Me.lblResolution.Location = New Point(16, 18)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Text = "Resolution"
        Me.cmbResolution.Location = New Point(130, 14)
        Me.cmbResolution.Name = "cmbResolution"
        Me.cmbResolution.Size = New Size(160, 21)
        Me.cmbResolution.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbResolution.Tag = "@SOT"
        Me.chkAuto.Location = New Point(298, 14)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New Size(60, 20)
        Me.chkAuto.Tag = "@SOT"
        Me.chkAuto.Text = "Auto"
        Me.lblAspect.AutoSize = True
        Me.lblAspect.Location = New Point(16, 48)
        Me.lblAspect.Name = "lblAspect"
        Me.lblAspect.Text = "Aspect"
        Me.cmbAspect.Location = New Point(130, 44)
        Me.cmbAspect.Name = "cmbAspect"
        Me.cmbAspect.Size = New Size(160, 21)
        Me.cmbAspect.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbAspect.Tag = "@SOA"
        Me.lblTestPattern.AutoSize = True
        Me.lblTestPattern.Location = New Point(16, 78)
        Me.lblTestPattern.Name = "lblTestPattern"
        Me.lblTestPattern.Text = "Test pattern"
        Me.cmbTestPattern.Location = New Point(130, 74)
        Me.cmbTestPattern.Name = "cmbTestPattern"
        Me.cmbTestPattern.Size = New Size(160, 21)
        Me.cmbTestPattern.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbTestPattern.Tag = "@SOA"
        Me.lblSizeH.AutoSize = True
        Me.lblSizeH.Location = New Point(16, 108)
        Me.lblSizeH.Name = "lblSizeH"
        Me.lblSizeH.Text = "Size H/V (%)"
        Me.NumSizeH.Location = New Point(130, 104)
        Me.NumSizeH.Name = "NumSizeH"
        Me.NumSizeH.Size = New Size(75, 20)
        Me.NumSizeH.Tag = "@SOA"
        Me.NumSizeH.Minimum = 10
        Me.NumSizeH.Maximum = 400
        Me.NumSizeH.DecimalPlaces = 1
        Me.NumSizeV.Location = New Point(213, 104)
        Me.NumSizeV.Name = "NumSizeV"
        Me.NumSizeV.Size = New Size(75, 20)
        Me.NumSizeV.Tag = "@SOA"
        Me.NumSizeV.Minimum = 10
        Me.NumSizeV.Maximum = 400
        Me.NumSizeV.DecimalPlaces = 1
        Me.lblPositionH.AutoSize = True
        Me.lblPositionH.Location = New Point(16, 138)
        Me.lblPositionH.Name = "lblPositionH"
        Me.lblPositionH.Text = "Position H/V"
        Me.NumPositionH.Location = New Point(130, 134)
        Me.NumPositionH.Name = "NumPositionH"
        Me.NumPositionH.Size = New Size(75, 20)
        Me.NumPositionH.Tag = "@SOA"
        Me.NumPositionH.Minimum = -4096
        Me.NumPositionH.Maximum = 4096
        Me.NumPositionH.DecimalPlaces = 1
        Me.NumPositionV.Location = New Point(213, 134)
        Me.NumPositionV.Name = "NumPositionV"
        Me.NumPositionV.Size = New Size(75, 20)
        Me.NumPositionV.Tag = "@SOA"
        Me.NumPositionV.Minimum = -4096
        Me.NumPositionV.Maximum = 4096
        Me.NumPositionV.DecimalPlaces = 1
        Me.lblBackR.AutoSize = True
        Me.lblBackR.Location = New Point(16, 168)
        Me.lblBackR.Name = "lblBackR"
        Me.lblBackR.Text = "Back color R/G/B"
        Me.NumBackR.Location = New Point(130, 164)
        Me.NumBackR.Name = "NumBackR"
        Me.NumBackR.Size = New Size(55, 20)
        Me.NumBackR.Tag = "@SOA"
        Me.NumBackR.Minimum = 0
        Me.NumBackR.Maximum = 255
        Me.NumBackG.Location = New Point(193, 164)
        Me.NumBackG.Name = "NumBackG"
        Me.NumBackG.Size = New Size(55, 20)
        Me.NumBackG.Tag = "@SOA"
        Me.NumBackG.Minimum = 0
        Me.NumBackG.Maximum = 255
        Me.NumBackB.Location = New Point(256, 164)
        Me.NumBackB.Name = "NumBackB"
        Me.NumBackB.Size = New Size(55, 20)
        Me.NumBackB.Tag = "@SOA"
        Me.NumBackB.Minimum = 0
        Me.NumBackB.Maximum = 255
        Me.lblFadeOutIn.AutoSize = True
        Me.lblFadeOutIn.Location = New Point(16, 198)
        Me.lblFadeOutIn.Name = "lblFadeOutIn"
        Me.lblFadeOutIn.Text = "Fade out/in"
        Me.cmbFadeOutIn.Location = New Point(130, 194)
        Me.cmbFadeOutIn.Name = "cmbFadeOutIn"
        Me.cmbFadeOutIn.Size = New Size(160, 21)
        Me.cmbFadeOutIn.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbFadeOutIn.Tag = "@SFA"
        Me.lblHDCP.AutoSize = True
        Me.lblHDCP.Location = New Point(16, 228)
        Me.lblHDCP.Name = "lblHDCP"
        Me.lblHDCP.Text = "HDCP"
        Me.cmbHDCP.Location = New Point(130, 224)
        Me.cmbHDCP.Name = "cmbHDCP"
        Me.cmbHDCP.Size = New Size(160, 21)
        Me.cmbHDCP.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbHDCP.Tag = "@SEN"
        Me.lblWallH.AutoSize = True
        Me.lblWallH.Location = New Point(16, 258)
        Me.lblWallH.Name = "lblWallH"
        Me.lblWallH.Text = "Video wall H/V"
        Me.numWallH.Location = New Point(130, 254)
        Me.numWallH.Name = "numWallH"
        Me.numWallH.Size = New Size(55, 20)
        Me.numWallH.Tag = "@SVW"
        Me.numWallH.Minimum = 0
        Me.numWallH.Maximum = 8
        Me.numWallV.Location = New Point(193, 254)
        Me.numWallV.Name = "numWallV"
        Me.numWallV.Size = New Size(55, 20)
        Me.numWallV.Tag = "@SVW"
        Me.numWallV.Minimum = 0
        Me.numWallV.Maximum = 8
        Me.lblWallHPos.AutoSize = True
        Me.lblWallHPos.Location = New Point(16, 288)
        Me.lblWallHPos.Name = "lblWallHPos"
        Me.lblWallHPos.Text = "Wall position H/V"
        Me.numWallHPos.Location = New Point(130, 284)
        Me.numWallHPos.Name = "numWallHPos"
        Me.numWallHPos.Size = New Size(55, 20)
        Me.numWallHPos.Tag = "@SVW"
        Me.numWallHPos.Minimum = 0
        Me.numWallHPos.Maximum = 8
        Me.numWallVPos.Location = New Point(193, 284)
        Me.numWallVPos.Name = "numWallVPos"
        Me.numWallVPos.Size = New Size(55, 20)
        Me.numWallVPos.Tag = "@SVW"
        Me.numWallVPos.Minimum = 0
        Me.numWallVPos.Maximum = 8
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Location = New Point(400, 10)
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Name = "DalsaVel2SeriesOutputPictureAdjustmentPanel1"
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Size = New Size(240, 230)
        Me.OutputTimingStrip.Location = New Point(16, 326)
        Me.OutputTimingStrip.Name = "OutputTimingStrip"
        Me.OutputTimingStrip.Size = New Size(380, 18)
        Me.OutputTimingStrip.ForeColor = Color.Blue
        Me.OutputTimingStrip.Text = ""
        Me.btnOK.Location = New Point(565, 320)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New Size(75, 25)
        Me.btnOK.Text = "OK"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New Size(656, 356)
        Me.Controls.Add(Me.lblResolution)
        Me.Controls.Add(Me.cmbResolution)
        Me.Controls.Add(Me.chkAuto)
        Me.Controls.Add(Me.lblAspect)
        Me.Controls.Add(Me.cmbAspect)
        Me.Controls.Add(Me.lblTestPattern)
        Me.Controls.Add(Me.cmbTestPattern)
        Me.Controls.Add(Me.lblSizeH)
        Me.Controls.Add(Me.NumSizeH)
        Me.Controls.Add(Me.NumSizeV)
        Me.Controls.Add(Me.lblPositionH)
        Me.Controls.Add(Me.NumPositionH)
        Me.Controls.Add(Me.NumPositionV)
        Me.Controls.Add(Me.lblBackR)
        Me.Controls.Add(Me.NumBackR)
        Me.Controls.Add(Me.NumBackG)
        Me.Controls.Add(Me.NumBackB)
        Me.Controls.Add(Me.lblFadeOutIn)
        Me.Controls.Add(Me.cmbFadeOutIn)
        Me.Controls.Add(Me.lblHDCP)
        Me.Controls.Add(Me.cmbHDCP)
        Me.Controls.Add(Me.lblWallH)
        Me.Controls.Add(Me.numWallH)
        Me.Controls.Add(Me.numWallV)
        Me.Controls.Add(Me.lblWallHPos)
        Me.Controls.Add(Me.numWallHPos)
        Me.Controls.Add(Me.numWallVPos)
        Me.Controls.Add(Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1)
        Me.Controls.Add(Me.OutputTimingStrip)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutputTimingEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPositionH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPositionV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBackR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBackG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBackB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWallH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWallV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWallHPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWallVPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblResolution As Label
    Friend WithEvents cmbResolution As ComboBox
    Friend WithEvents chkAuto As CheckBox
    Friend WithEvents lblAspect As Label
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents lblTestPattern As Label
    Friend WithEvents cmbTestPattern As ComboBox
    Friend WithEvents lblSizeH As Label
    Friend WithEvents NumSizeH As NumericUpDown
    Friend WithEvents NumSizeV As NumericUpDown
    Friend WithEvents lblPositionH As Label
    Friend WithEvents NumPositionH As NumericUpDown
    Friend WithEvents NumPositionV As NumericUpDown
    Friend WithEvents lblBackR As Label
    Friend WithEvents NumBackR As NumericUpDown
    Friend WithEvents NumBackG As NumericUpDown
    Friend WithEvents NumBackB As NumericUpDown
    Friend WithEvents lblFadeOutIn As Label
    Friend WithEvents cmbFadeOutIn As ComboBox
    Friend WithEvents lblHDCP As Label
    Friend WithEvents cmbHDCP As ComboBox
    Friend WithEvents lblWallH As Label
    Friend WithEvents numWallH As NumericUpDown
    Friend WithEvents numWallV As NumericUpDown
    Friend WithEvents lblWallHPos As Label
    Friend WithEvents numWallHPos As NumericUpDown
    Friend WithEvents numWallVPos As NumericUpDown
    Friend WithEvents DalsaVel2SeriesOutputPictureAdjustmentPanel1 As DALSAVEL2SeriesOutputPictureAdjustmentPanel
    Friend WithEvents OutputTimingStrip As Label
    Friend WithEvents btnOK As Button
End Class

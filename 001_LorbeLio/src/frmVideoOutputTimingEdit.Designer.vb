<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputTimingEdit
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
        Me.lblResolution = New System.Windows.Forms.Label()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.chkAuto = New System.Windows.Forms.CheckBox()
        Me.lblAspect = New System.Windows.Forms.Label()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.lblTestPattern = New System.Windows.Forms.Label()
        Me.cmbTestPattern = New System.Windows.Forms.ComboBox()
        Me.lblSizeH = New System.Windows.Forms.Label()
        Me.NumSizeH = New System.Windows.Forms.NumericUpDown()
        Me.NumSizeV = New System.Windows.Forms.NumericUpDown()
        Me.lblPositionH = New System.Windows.Forms.Label()
        Me.NumPositionH = New System.Windows.Forms.NumericUpDown()
        Me.NumPositionV = New System.Windows.Forms.NumericUpDown()
        Me.lblBackR = New System.Windows.Forms.Label()
        Me.NumBackR = New System.Windows.Forms.NumericUpDown()
        Me.NumBackG = New System.Windows.Forms.NumericUpDown()
        Me.NumBackB = New System.Windows.Forms.NumericUpDown()
        Me.lblFadeOutIn = New System.Windows.Forms.Label()
        Me.cmbFadeOutIn = New System.Windows.Forms.ComboBox()
        Me.lblHDCP = New System.Windows.Forms.Label()
        Me.cmbHDCP = New System.Windows.Forms.ComboBox()
        Me.lblWallH = New System.Windows.Forms.Label()
        Me.numWallH = New System.Windows.Forms.NumericUpDown()
        Me.numWallV = New System.Windows.Forms.NumericUpDown()
        Me.lblWallHPos = New System.Windows.Forms.Label()
        Me.numWallHPos = New System.Windows.Forms.NumericUpDown()
        Me.numWallVPos = New System.Windows.Forms.NumericUpDown()
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1 = New DALSAVEL2SeriesOutputPictureAdjustmentPanel()
        Me.OutputTimingStrip = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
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
        '
        'lblResolution
        '
        Me.lblResolution.AutoSize = True
        Me.lblResolution.Location = New System.Drawing.Point(16, 18)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Text = "Resolution"
        '
        'cmbResolution
        '
        Me.cmbResolution.Location = New System.Drawing.Point(130, 14)
        Me.cmbResolution.Name = "cmbResolution"
        Me.cmbResolution.Size = New System.Drawing.Size(160, 21)
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.Tag = "@SOT"
        '
        'chkAuto
        '
        Me.chkAuto.Location = New System.Drawing.Point(298, 14)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New System.Drawing.Size(60, 20)
        Me.chkAuto.Tag = "@SOT"
        Me.chkAuto.Text = "Auto"
        '
        'lblAspect
        '
        Me.lblAspect.AutoSize = True
        Me.lblAspect.Location = New System.Drawing.Point(16, 48)
        Me.lblAspect.Name = "lblAspect"
        Me.lblAspect.Text = "Aspect"
        '
        'cmbAspect
        '
        Me.cmbAspect.Location = New System.Drawing.Point(130, 44)
        Me.cmbAspect.Name = "cmbAspect"
        Me.cmbAspect.Size = New System.Drawing.Size(160, 21)
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspect.Tag = "@SOA"
        '
        'lblTestPattern
        '
        Me.lblTestPattern.AutoSize = True
        Me.lblTestPattern.Location = New System.Drawing.Point(16, 78)
        Me.lblTestPattern.Name = "lblTestPattern"
        Me.lblTestPattern.Text = "Test pattern"
        '
        'cmbTestPattern
        '
        Me.cmbTestPattern.Location = New System.Drawing.Point(130, 74)
        Me.cmbTestPattern.Name = "cmbTestPattern"
        Me.cmbTestPattern.Size = New System.Drawing.Size(160, 21)
        Me.cmbTestPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestPattern.Tag = "@SOA"
        '
        'lblSizeH
        '
        Me.lblSizeH.AutoSize = True
        Me.lblSizeH.Location = New System.Drawing.Point(16, 108)
        Me.lblSizeH.Name = "lblSizeH"
        Me.lblSizeH.Text = "Size H/V (%)"
        '
        'NumSizeH
        '
        Me.NumSizeH.Location = New System.Drawing.Point(130, 104)
        Me.NumSizeH.Name = "NumSizeH"
        Me.NumSizeH.Size = New System.Drawing.Size(75, 20)
        Me.NumSizeH.Tag = "@SOA"
        Me.NumSizeH.Minimum = 10
        Me.NumSizeH.Maximum = 400
        Me.NumSizeH.DecimalPlaces = 1
        '
        'NumSizeV
        '
        Me.NumSizeV.Location = New System.Drawing.Point(213, 104)
        Me.NumSizeV.Name = "NumSizeV"
        Me.NumSizeV.Size = New System.Drawing.Size(75, 20)
        Me.NumSizeV.Tag = "@SOA"
        Me.NumSizeV.Minimum = 10
        Me.NumSizeV.Maximum = 400
        Me.NumSizeV.DecimalPlaces = 1
        '
        'lblPositionH
        '
        Me.lblPositionH.AutoSize = True
        Me.lblPositionH.Location = New System.Drawing.Point(16, 138)
        Me.lblPositionH.Name = "lblPositionH"
        Me.lblPositionH.Text = "Position H/V"
        '
        'NumPositionH
        '
        Me.NumPositionH.Location = New System.Drawing.Point(130, 134)
        Me.NumPositionH.Name = "NumPositionH"
        Me.NumPositionH.Size = New System.Drawing.Size(75, 20)
        Me.NumPositionH.Tag = "@SOA"
        Me.NumPositionH.Minimum = -4096
        Me.NumPositionH.Maximum = 4096
        Me.NumPositionH.DecimalPlaces = 1
        '
        'NumPositionV
        '
        Me.NumPositionV.Location = New System.Drawing.Point(213, 134)
        Me.NumPositionV.Name = "NumPositionV"
        Me.NumPositionV.Size = New System.Drawing.Size(75, 20)
        Me.NumPositionV.Tag = "@SOA"
        Me.NumPositionV.Minimum = -4096
        Me.NumPositionV.Maximum = 4096
        Me.NumPositionV.DecimalPlaces = 1
        '
        'lblBackR
        '
        Me.lblBackR.AutoSize = True
        Me.lblBackR.Location = New System.Drawing.Point(16, 168)
        Me.lblBackR.Name = "lblBackR"
        Me.lblBackR.Text = "Back color R/G/B"
        '
        'NumBackR
        '
        Me.NumBackR.Location = New System.Drawing.Point(130, 164)
        Me.NumBackR.Name = "NumBackR"
        Me.NumBackR.Size = New System.Drawing.Size(55, 20)
        Me.NumBackR.Tag = "@SOA"
        Me.NumBackR.Minimum = 0
        Me.NumBackR.Maximum = 255
        '
        'NumBackG
        '
        Me.NumBackG.Location = New System.Drawing.Point(193, 164)
        Me.NumBackG.Name = "NumBackG"
        Me.NumBackG.Size = New System.Drawing.Size(55, 20)
        Me.NumBackG.Tag = "@SOA"
        Me.NumBackG.Minimum = 0
        Me.NumBackG.Maximum = 255
        '
        'NumBackB
        '
        Me.NumBackB.Location = New System.Drawing.Point(256, 164)
        Me.NumBackB.Name = "NumBackB"
        Me.NumBackB.Size = New System.Drawing.Size(55, 20)
        Me.NumBackB.Tag = "@SOA"
        Me.NumBackB.Minimum = 0
        Me.NumBackB.Maximum = 255
        '
        'lblFadeOutIn
        '
        Me.lblFadeOutIn.AutoSize = True
        Me.lblFadeOutIn.Location = New System.Drawing.Point(16, 198)
        Me.lblFadeOutIn.Name = "lblFadeOutIn"
        Me.lblFadeOutIn.Text = "Fade out/in"
        '
        'cmbFadeOutIn
        '
        Me.cmbFadeOutIn.Location = New System.Drawing.Point(130, 194)
        Me.cmbFadeOutIn.Name = "cmbFadeOutIn"
        Me.cmbFadeOutIn.Size = New System.Drawing.Size(160, 21)
        Me.cmbFadeOutIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFadeOutIn.Tag = "@SFA"
        '
        'lblHDCP
        '
        Me.lblHDCP.AutoSize = True
        Me.lblHDCP.Location = New System.Drawing.Point(16, 228)
        Me.lblHDCP.Name = "lblHDCP"
        Me.lblHDCP.Text = "HDCP"
        '
        'cmbHDCP
        '
        Me.cmbHDCP.Location = New System.Drawing.Point(130, 224)
        Me.cmbHDCP.Name = "cmbHDCP"
        Me.cmbHDCP.Size = New System.Drawing.Size(160, 21)
        Me.cmbHDCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP.Tag = "@SEN"
        '
        'lblWallH
        '
        Me.lblWallH.AutoSize = True
        Me.lblWallH.Location = New System.Drawing.Point(16, 258)
        Me.lblWallH.Name = "lblWallH"
        Me.lblWallH.Text = "Video wall H/V"
        '
        'numWallH
        '
        Me.numWallH.Location = New System.Drawing.Point(130, 254)
        Me.numWallH.Name = "numWallH"
        Me.numWallH.Size = New System.Drawing.Size(55, 20)
        Me.numWallH.Tag = "@SVW"
        Me.numWallH.Minimum = 0
        Me.numWallH.Maximum = 8
        '
        'numWallV
        '
        Me.numWallV.Location = New System.Drawing.Point(193, 254)
        Me.numWallV.Name = "numWallV"
        Me.numWallV.Size = New System.Drawing.Size(55, 20)
        Me.numWallV.Tag = "@SVW"
        Me.numWallV.Minimum = 0
        Me.numWallV.Maximum = 8
        '
        'lblWallHPos
        '
        Me.lblWallHPos.AutoSize = True
        Me.lblWallHPos.Location = New System.Drawing.Point(16, 288)
        Me.lblWallHPos.Name = "lblWallHPos"
        Me.lblWallHPos.Text = "Wall position H/V"
        '
        'numWallHPos
        '
        Me.numWallHPos.Location = New System.Drawing.Point(130, 284)
        Me.numWallHPos.Name = "numWallHPos"
        Me.numWallHPos.Size = New System.Drawing.Size(55, 20)
        Me.numWallHPos.Tag = "@SVW"
        Me.numWallHPos.Minimum = 0
        Me.numWallHPos.Maximum = 8
        '
        'numWallVPos
        '
        Me.numWallVPos.Location = New System.Drawing.Point(193, 284)
        Me.numWallVPos.Name = "numWallVPos"
        Me.numWallVPos.Size = New System.Drawing.Size(55, 20)
        Me.numWallVPos.Tag = "@SVW"
        Me.numWallVPos.Minimum = 0
        Me.numWallVPos.Maximum = 8
        '
        'DalsaVel2SeriesOutputPictureAdjustmentPanel1
        '
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Location = New System.Drawing.Point(400, 10)
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Name = "DalsaVel2SeriesOutputPictureAdjustmentPanel1"
        Me.DalsaVel2SeriesOutputPictureAdjustmentPanel1.Size = New System.Drawing.Size(240, 230)
        '
        'OutputTimingStrip
        '
        Me.OutputTimingStrip.Location = New System.Drawing.Point(16, 326)
        Me.OutputTimingStrip.Name = "OutputTimingStrip"
        Me.OutputTimingStrip.Size = New System.Drawing.Size(380, 18)
        Me.OutputTimingStrip.ForeColor = System.Drawing.Color.Blue
        Me.OutputTimingStrip.Text = ""
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(565, 320)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        '
        'frmVideoOutputTimingEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(656, 356)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutputTimingEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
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
    Friend WithEvents lblResolution As System.Windows.Forms.Label
    Friend WithEvents cmbResolution As System.Windows.Forms.ComboBox
    Friend WithEvents chkAuto As System.Windows.Forms.CheckBox
    Friend WithEvents lblAspect As System.Windows.Forms.Label
    Friend WithEvents cmbAspect As System.Windows.Forms.ComboBox
    Friend WithEvents lblTestPattern As System.Windows.Forms.Label
    Friend WithEvents cmbTestPattern As System.Windows.Forms.ComboBox
    Friend WithEvents lblSizeH As System.Windows.Forms.Label
    Friend WithEvents NumSizeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeV As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPositionH As System.Windows.Forms.Label
    Friend WithEvents NumPositionH As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumPositionV As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBackR As System.Windows.Forms.Label
    Friend WithEvents NumBackR As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBackG As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBackB As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFadeOutIn As System.Windows.Forms.Label
    Friend WithEvents cmbFadeOutIn As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP As System.Windows.Forms.Label
    Friend WithEvents cmbHDCP As System.Windows.Forms.ComboBox
    Friend WithEvents lblWallH As System.Windows.Forms.Label
    Friend WithEvents numWallH As System.Windows.Forms.NumericUpDown
    Friend WithEvents numWallV As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblWallHPos As System.Windows.Forms.Label
    Friend WithEvents numWallHPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents numWallVPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents DalsaVel2SeriesOutputPictureAdjustmentPanel1 As DALSAVEL2SeriesOutputPictureAdjustmentPanel
    Friend WithEvents OutputTimingStrip As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class

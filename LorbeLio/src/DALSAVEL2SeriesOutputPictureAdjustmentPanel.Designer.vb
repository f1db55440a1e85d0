<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DALSAVEL2SeriesOutputPictureAdjustmentPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DALSAVEL2SeriesOutputPictureAdjustmentPanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.NumB = New System.Windows.Forms.NumericUpDown()
        Me.lblG = New System.Windows.Forms.Label()
        Me.NumG = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumR = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumGamma = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label12 = New System.Windows.Forms.Label()
        Me.NumBrightness = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblB)
        Me.GroupBox1.Controls.Add(Me.NumB)
        Me.GroupBox1.Controls.Add(Me.lblG)
        Me.GroupBox1.Controls.Add(Me.NumG)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.NumR)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'lblB
        '
        resources.ApplyResources(Me.lblB, "lblB")
        Me.lblB.Name = "lblB"
        '
        'NumB
        '
        resources.ApplyResources(Me.NumB, "NumB")
        Me.NumB.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumB.Name = "NumB"
        Me.NumB.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblG
        '
        resources.ApplyResources(Me.lblG, "lblG")
        Me.lblG.Name = "lblG"
        '
        'NumG
        '
        resources.ApplyResources(Me.NumG, "NumG")
        Me.NumG.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumG.Name = "NumG"
        Me.NumG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'NumR
        '
        resources.ApplyResources(Me.NumR, "NumR")
        Me.NumR.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumR.Name = "NumR"
        Me.NumR.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'NumGamma
        '
        resources.ApplyResources(Me.NumGamma, "NumGamma")
        Me.NumGamma.DecimalPlaces = 1
        Me.NumGamma.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumGamma.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumGamma.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumGamma.Name = "NumGamma"
        Me.NumGamma.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'label11
        '
        resources.ApplyResources(Me.label11, "label11")
        Me.label11.Name = "label11"
        '
        'label12
        '
        resources.ApplyResources(Me.label12, "label12")
        Me.label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label12.Name = "label12"
        '
        'NumBrightness
        '
        resources.ApplyResources(Me.NumBrightness, "NumBrightness")
        Me.NumBrightness.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumBrightness.Name = "NumBrightness"
        Me.NumBrightness.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'DALSAVEL2SeriesOutputPictureAdjustmentPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.NumGamma)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.NumBrightness)
        Me.Name = "DALSAVEL2SeriesOutputPictureAdjustmentPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents NumB As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents NumG As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumGamma As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents NumBrightness As System.Windows.Forms.NumericUpDown

End Class

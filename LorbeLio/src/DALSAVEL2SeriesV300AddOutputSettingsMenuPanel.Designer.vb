<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DALSAVEL2SeriesV300AddOutputSettingsMenuPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DALSAVEL2SeriesV300AddOutputSettingsMenuPanel))
    Me.GroupBox93 = New System.Windows.Forms.GroupBox()
    Me.grpSyncSignalOutput = New System.Windows.Forms.GroupBox()
    Me.optOff = New System.Windows.Forms.RadioButton()
    Me.optOn = New System.Windows.Forms.RadioButton()
    Me.Label102 = New System.Windows.Forms.Label()
    Me.numCount = New System.Windows.Forms.NumericUpDown()
    Me.lblVideoOutput1 = New System.Windows.Forms.Label()
    Me.cmbVideoOutput1 = New System.Windows.Forms.ComboBox()
    Me.GroupBox93.SuspendLayout()
    Me.grpSyncSignalOutput.SuspendLayout()
    CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupBox93
    '
    resources.ApplyResources(Me.GroupBox93, "GroupBox93")
    Me.GroupBox93.Controls.Add(Me.grpSyncSignalOutput)
    Me.GroupBox93.Controls.Add(Me.lblVideoOutput1)
    Me.GroupBox93.Controls.Add(Me.cmbVideoOutput1)
    Me.GroupBox93.Name = "GroupBox93"
    Me.GroupBox93.TabStop = False
    '
    'grpSyncSignalOutput
    '
    resources.ApplyResources(Me.grpSyncSignalOutput, "grpSyncSignalOutput")
    Me.grpSyncSignalOutput.Controls.Add(Me.optOff)
    Me.grpSyncSignalOutput.Controls.Add(Me.optOn)
    Me.grpSyncSignalOutput.Controls.Add(Me.Label102)
    Me.grpSyncSignalOutput.Controls.Add(Me.numCount)
    Me.grpSyncSignalOutput.Name = "grpSyncSignalOutput"
    Me.grpSyncSignalOutput.TabStop = False
    '
    'optOff
    '
    resources.ApplyResources(Me.optOff, "optOff")
    Me.optOff.Checked = True
    Me.optOff.Name = "optOff"
    Me.optOff.TabStop = True
    Me.optOff.UseVisualStyleBackColor = True
    '
    'optOn
    '
    resources.ApplyResources(Me.optOn, "optOn")
    Me.optOn.Name = "optOn"
    Me.optOn.TabStop = True
    Me.optOn.UseVisualStyleBackColor = True
    '
    'Label102
    '
    resources.ApplyResources(Me.Label102, "Label102")
    Me.Label102.Name = "Label102"
    '
    'numCount
    '
    resources.ApplyResources(Me.numCount, "numCount")
    Me.numCount.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
    Me.numCount.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.numCount.Name = "numCount"
    Me.numCount.Value = New Decimal(New Integer() {5, 0, 0, 0})
    '
    'lblVideoOutput1
    '
    resources.ApplyResources(Me.lblVideoOutput1, "lblVideoOutput1")
    Me.lblVideoOutput1.Name = "lblVideoOutput1"
    '
    'cmbVideoOutput1
    '
    resources.ApplyResources(Me.cmbVideoOutput1, "cmbVideoOutput1")
    Me.cmbVideoOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbVideoOutput1.FormattingEnabled = True
    Me.cmbVideoOutput1.Items.AddRange(New Object() {resources.GetString("cmbVideoOutput1.Items"), resources.GetString("cmbVideoOutput1.Items1"), resources.GetString("cmbVideoOutput1.Items2"), resources.GetString("cmbVideoOutput1.Items3"), resources.GetString("cmbVideoOutput1.Items4")})
    Me.cmbVideoOutput1.Name = "cmbVideoOutput1"
    '
    'DALSAVEL2SeriesV300AddOutputSettingsMenuPanel
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.GroupBox93)
    Me.Name = "DALSAVEL2SeriesV300AddOutputSettingsMenuPanel"
    Me.GroupBox93.ResumeLayout(False)
    Me.grpSyncSignalOutput.ResumeLayout(False)
    Me.grpSyncSignalOutput.PerformLayout()
    CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub

    Friend WithEvents GroupBox93 As GroupBox
    Friend WithEvents lblVideoOutput1 As Label
    Friend WithEvents cmbVideoOutput1 As ComboBox
    Friend WithEvents grpSyncSignalOutput As GroupBox
    Friend WithEvents optOff As RadioButton
    Friend WithEvents optOn As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numCount As NumericUpDown
End Class

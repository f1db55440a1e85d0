<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoOutputSettingEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutputSettingEdit))
        Me.cmbHDMI = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.grpHPM = New System.Windows.Forms.GroupBox()
        Me.optOff = New System.Windows.Forms.RadioButton()
        Me.optOn = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        Me.cmbEqualizer = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbOutputMode = New System.Windows.Forms.ComboBox()
        Me.cmbAudioDigitalOut = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbDeepColor = New System.Windows.Forms.ComboBox()
        Me.lblHDCP = New System.Windows.Forms.Label()
        Me.cmbHDCP = New System.Windows.Forms.ComboBox()
        Me.cmbFadeOutIn = New System.Windows.Forms.ComboBox()
        Me.lblFadeOutIn = New System.Windows.Forms.Label()
        Me.OutputSDISettingsPanel1 = New LorbeLio.OutputSDISettingsPanel()
        Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1 = New LorbeLio.DALSAVEL2SeriesV300AddOutputSettingsMenuPanel()
        Me.DalsaVel2SeriesOutputAudioPanel1 = New LorbeLio.OutputAudioPanel()
        Me.grpHPM.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbHDMI
        '
        resources.ApplyResources(Me.cmbHDMI, "cmbHDMI")
        Me.cmbHDMI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDMI.FormattingEnabled = True
        Me.cmbHDMI.Items.AddRange(New Object() {resources.GetString("cmbHDMI.Items"), resources.GetString("cmbHDMI.Items1"), resources.GetString("cmbHDMI.Items2")})
        Me.cmbHDMI.Name = "cmbHDMI"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'grpHPM
        '
        resources.ApplyResources(Me.grpHPM, "grpHPM")
        Me.grpHPM.Controls.Add(Me.optOff)
        Me.grpHPM.Controls.Add(Me.optOn)
        Me.grpHPM.Controls.Add(Me.Label102)
        Me.grpHPM.Controls.Add(Me.numCount)
        Me.grpHPM.Name = "grpHPM"
        Me.grpHPM.TabStop = False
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
        Me.numCount.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numCount.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numCount.Name = "numCount"
        Me.numCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnFOK
        '
        resources.ApplyResources(Me.btnFOK, "btnFOK")
        Me.btnFOK.Name = "btnFOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnFCancel
        '
        resources.ApplyResources(Me.btnFCancel, "btnFCancel")
        Me.btnFCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFCancel.Name = "btnFCancel"
        '
        'cmbEqualizer
        '
        resources.ApplyResources(Me.cmbEqualizer, "cmbEqualizer")
        Me.cmbEqualizer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer.FormattingEnabled = True
        Me.cmbEqualizer.Items.AddRange(New Object() {resources.GetString("cmbEqualizer.Items"), resources.GetString("cmbEqualizer.Items1"), resources.GetString("cmbEqualizer.Items2"), resources.GetString("cmbEqualizer.Items3")})
        Me.cmbEqualizer.Name = "cmbEqualizer"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'cmbOutputMode
        '
        resources.ApplyResources(Me.cmbOutputMode, "cmbOutputMode")
        Me.cmbOutputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode.FormattingEnabled = True
        Me.cmbOutputMode.Items.AddRange(New Object() {resources.GetString("cmbOutputMode.Items"), resources.GetString("cmbOutputMode.Items1"), resources.GetString("cmbOutputMode.Items2"), resources.GetString("cmbOutputMode.Items3"), resources.GetString("cmbOutputMode.Items4")})
        Me.cmbOutputMode.Name = "cmbOutputMode"
        '
        'cmbAudioDigitalOut
        '
        resources.ApplyResources(Me.cmbAudioDigitalOut, "cmbAudioDigitalOut")
        Me.cmbAudioDigitalOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudioDigitalOut.FormattingEnabled = True
        Me.cmbAudioDigitalOut.Items.AddRange(New Object() {resources.GetString("cmbAudioDigitalOut.Items"), resources.GetString("cmbAudioDigitalOut.Items1")})
        Me.cmbAudioDigitalOut.Name = "cmbAudioDigitalOut"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'CmbDeepColor
        '
        resources.ApplyResources(Me.CmbDeepColor, "CmbDeepColor")
        Me.CmbDeepColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDeepColor.FormattingEnabled = True
        Me.CmbDeepColor.Items.AddRange(New Object() {resources.GetString("CmbDeepColor.Items"), resources.GetString("CmbDeepColor.Items1"), resources.GetString("CmbDeepColor.Items2")})
        Me.CmbDeepColor.Name = "CmbDeepColor"
        '
        'lblHDCP
        '
        resources.ApplyResources(Me.lblHDCP, "lblHDCP")
        Me.lblHDCP.Name = "lblHDCP"
        '
        'cmbHDCP
        '
        resources.ApplyResources(Me.cmbHDCP, "cmbHDCP")
        Me.cmbHDCP.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cmbHDCP.AutoCompleteCustomSource"), resources.GetString("cmbHDCP.AutoCompleteCustomSource1")})
        Me.cmbHDCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP.FormattingEnabled = True
        Me.cmbHDCP.Items.AddRange(New Object() {resources.GetString("cmbHDCP.Items"), resources.GetString("cmbHDCP.Items1"), resources.GetString("cmbHDCP.Items2")})
        Me.cmbHDCP.Name = "cmbHDCP"
        '
        'cmbFadeOutIn
        '
        resources.ApplyResources(Me.cmbFadeOutIn, "cmbFadeOutIn")
        Me.cmbFadeOutIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFadeOutIn.FormattingEnabled = True
        Me.cmbFadeOutIn.Items.AddRange(New Object() {resources.GetString("cmbFadeOutIn.Items"), resources.GetString("cmbFadeOutIn.Items1")})
        Me.cmbFadeOutIn.Name = "cmbFadeOutIn"
        '
        'lblFadeOutIn
        '
        resources.ApplyResources(Me.lblFadeOutIn, "lblFadeOutIn")
        Me.lblFadeOutIn.Name = "lblFadeOutIn"
        '
        'OutputSDISettingsPanel1
        '
        resources.ApplyResources(Me.OutputSDISettingsPanel1, "OutputSDISettingsPanel1")
        Me.OutputSDISettingsPanel1.Name = "OutputSDISettingsPanel1"
        Me.OutputSDISettingsPanel1.SDIColorSpaceConv = -1
        Me.OutputSDISettingsPanel1.SDIOutputMode = 0
        '
        'DalsaVel2SeriesV300AddOutputSettingsMenuPanel1
        '
        resources.ApplyResources(Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1, "DalsaVel2SeriesV300AddOutputSettingsMenuPanel1")
        Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.Name = "DalsaVel2SeriesV300AddOutputSettingsMenuPanel1"
        Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.SyncOutput = CType(4, Object)
        Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1.VideoOutput = CType(-1, Object)
        '
        'DalsaVel2SeriesOutputAudioPanel1
        '
        resources.ApplyResources(Me.DalsaVel2SeriesOutputAudioPanel1, "DalsaVel2SeriesOutputAudioPanel1")
        Me.DalsaVel2SeriesOutputAudioPanel1.EmbeddedAudio = 0
        Me.DalsaVel2SeriesOutputAudioPanel1.LipSync = 0
        Me.DalsaVel2SeriesOutputAudioPanel1.Name = "DalsaVel2SeriesOutputAudioPanel1"
        Me.DalsaVel2SeriesOutputAudioPanel1.OutputMute = -1
        '
        'frmVideoOutputSettingEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.OutputSDISettingsPanel1)
        Me.Controls.Add(Me.DalsaVel2SeriesV300AddOutputSettingsMenuPanel1)
        Me.Controls.Add(Me.DalsaVel2SeriesOutputAudioPanel1)
        Me.Controls.Add(Me.lblHDCP)
        Me.Controls.Add(Me.cmbHDCP)
        Me.Controls.Add(Me.cmbFadeOutIn)
        Me.Controls.Add(Me.lblFadeOutIn)
        Me.Controls.Add(Me.CmbDeepColor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbEqualizer)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmbOutputMode)
        Me.Controls.Add(Me.cmbAudioDigitalOut)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbHDMI)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.grpHPM)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutputSettingEdit"
        Me.ShowInTaskbar = False
        Me.grpHPM.ResumeLayout(False)
        Me.grpHPM.PerformLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbHDMI As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents grpHPM As GroupBox
    Friend WithEvents optOff As RadioButton
    Friend WithEvents optOn As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numCount As NumericUpDown
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel As Button
    Friend WithEvents cmbEqualizer As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents cmbOutputMode As ComboBox
    Friend WithEvents cmbAudioDigitalOut As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CmbDeepColor As ComboBox
    Friend WithEvents lblHDCP As Label
    Friend WithEvents cmbHDCP As ComboBox
    Friend WithEvents cmbFadeOutIn As ComboBox
    Friend WithEvents lblFadeOutIn As Label
    Friend WithEvents DalsaVel2SeriesOutputAudioPanel1 As OutputAudioPanel
    Friend WithEvents DalsaVel2SeriesV300AddOutputSettingsMenuPanel1 As DALSAVEL2SeriesV300AddOutputSettingsMenuPanel
    Friend WithEvents OutputSDISettingsPanel1 As OutputSDISettingsPanel
End Class

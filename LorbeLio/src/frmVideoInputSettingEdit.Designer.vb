<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoInputSettingEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInputSettingEdit))
        Me.cmbEqualizer = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.grpSignalCheck = New System.Windows.Forms.GroupBox()
        Me.optOff = New System.Windows.Forms.RadioButton()
        Me.optOn = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numSignalCheck = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbStableWait = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SdiInputSettingPanel1 = New LorbeLio.SDIInputSettingPanel()
        Me.grpSignalCheck.SuspendLayout()
        CType(Me.numSignalCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbEqualizer
        '
        resources.ApplyResources(Me.cmbEqualizer, "cmbEqualizer")
        Me.cmbEqualizer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer.FormattingEnabled = True
        Me.cmbEqualizer.Items.AddRange(New Object() {resources.GetString("cmbEqualizer.Items"), resources.GetString("cmbEqualizer.Items1")})
        Me.cmbEqualizer.Name = "cmbEqualizer"
        '
        'cmbHDCP
        '
        resources.ApplyResources(Me.cmbHDCP, "cmbHDCP")
        Me.cmbHDCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP.FormattingEnabled = True
        Me.cmbHDCP.Items.AddRange(New Object() {resources.GetString("cmbHDCP.Items"), resources.GetString("cmbHDCP.Items1")})
        Me.cmbHDCP.Name = "cmbHDCP"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'grpSignalCheck
        '
        resources.ApplyResources(Me.grpSignalCheck, "grpSignalCheck")
        Me.grpSignalCheck.Controls.Add(Me.optOff)
        Me.grpSignalCheck.Controls.Add(Me.optOn)
        Me.grpSignalCheck.Controls.Add(Me.Label102)
        Me.grpSignalCheck.Controls.Add(Me.numSignalCheck)
        Me.grpSignalCheck.Name = "grpSignalCheck"
        Me.grpSignalCheck.TabStop = False
        '
        'optOff
        '
        resources.ApplyResources(Me.optOff, "optOff")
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
        'numSignalCheck
        '
        resources.ApplyResources(Me.numSignalCheck, "numSignalCheck")
        Me.numSignalCheck.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSignalCheck.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numSignalCheck.Name = "numSignalCheck"
        Me.numSignalCheck.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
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
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.cmbStableWait)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbEqualizer)
        Me.Panel1.Controls.Add(Me.cmbHDCP)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.grpSignalCheck)
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Panel1.Name = "Panel1"
        '
        'cmbStableWait
        '
        resources.ApplyResources(Me.cmbStableWait, "cmbStableWait")
        Me.cmbStableWait.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStableWait.FormattingEnabled = True
        Me.cmbStableWait.Items.AddRange(New Object() {resources.GetString("cmbStableWait.Items"), resources.GetString("cmbStableWait.Items1"), resources.GetString("cmbStableWait.Items2"), resources.GetString("cmbStableWait.Items3")})
        Me.cmbStableWait.Name = "cmbStableWait"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.SdiInputSettingPanel1)
        Me.Panel2.Name = "Panel2"
        '
        'SdiInputSettingPanel1
        '
        resources.ApplyResources(Me.SdiInputSettingPanel1, "SdiInputSettingPanel1")
        Me.SdiInputSettingPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.SdiInputSettingPanel1.Name = "SdiInputSettingPanel1"
        Me.SdiInputSettingPanel1.SDIDualStreamSelect = LorbeLio.DualStreamSelect.Primary
        Me.SdiInputSettingPanel1.SDIInputMode = -1
        '
        'frmVideoInputSettingEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoInputSettingEdit"
        Me.ShowInTaskbar = False
        Me.grpSignalCheck.ResumeLayout(False)
        Me.grpSignalCheck.PerformLayout()
        CType(Me.numSignalCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbEqualizer As ComboBox
    Friend WithEvents cmbHDCP As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents grpSignalCheck As GroupBox
    Friend WithEvents optOff As RadioButton
    Friend WithEvents optOn As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numSignalCheck As NumericUpDown
    Friend WithEvents Label103 As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SdiInputSettingPanel1 As SDIInputSettingPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmbStableWait As ComboBox
    Friend WithEvents Label1 As Label
End Class

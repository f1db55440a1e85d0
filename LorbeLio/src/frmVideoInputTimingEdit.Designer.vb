<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoInputTimingEdit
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInputTimingEdit))
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.numHPosition = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.NumHSize = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumVSize = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumVPosition = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumR = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumBrightness = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumFilter = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumGamma = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumHue = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumSaturation = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblG = New System.Windows.Forms.Label()
        Me.NumG = New System.Windows.Forms.NumericUpDown()
        Me.lblB = New System.Windows.Forms.Label()
        Me.NumB = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.InputTimingStrip = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.numHPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumVPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbAspect
        '
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspect.FormattingEnabled = True
        Me.cmbAspect.Items.AddRange(New Object() {resources.GetString("cmbAspect.Items"), resources.GetString("cmbAspect.Items1"), resources.GetString("cmbAspect.Items2"), resources.GetString("cmbAspect.Items3"), resources.GetString("cmbAspect.Items4"), resources.GetString("cmbAspect.Items5"), resources.GetString("cmbAspect.Items6"), resources.GetString("cmbAspect.Items7")})
        resources.ApplyResources(Me.cmbAspect, "cmbAspect")
        Me.cmbAspect.Name = "cmbAspect"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'numHPosition
        '
        resources.ApplyResources(Me.numHPosition, "numHPosition")
        Me.numHPosition.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.numHPosition.Name = "numHPosition"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'NumHSize
        '
        resources.ApplyResources(Me.NumHSize, "NumHSize")
        Me.NumHSize.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumHSize.Name = "NumHSize"
        Me.NumHSize.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'NumVSize
        '
        resources.ApplyResources(Me.NumVSize, "NumVSize")
        Me.NumVSize.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumVSize.Minimum = New Decimal(New Integer() {30, 0, 0, -2147483648})
        Me.NumVSize.Name = "NumVSize"
        Me.NumVSize.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'NumVPosition
        '
        resources.ApplyResources(Me.NumVPosition, "NumVPosition")
        Me.NumVPosition.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumVPosition.Minimum = New Decimal(New Integer() {30, 0, 0, -2147483648})
        Me.NumVPosition.Name = "NumVPosition"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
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
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'NumBrightness
        '
        resources.ApplyResources(Me.NumBrightness, "NumBrightness")
        Me.NumBrightness.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumBrightness.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NumBrightness.Name = "NumBrightness"
        Me.NumBrightness.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'NumFilter
        '
        resources.ApplyResources(Me.NumFilter, "NumFilter")
        Me.NumFilter.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumFilter.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.NumFilter.Name = "NumFilter"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'NumGamma
        '
        Me.NumGamma.DecimalPlaces = 1
        Me.NumGamma.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.NumGamma, "NumGamma")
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
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'NumHue
        '
        resources.ApplyResources(Me.NumHue, "NumHue")
        Me.NumHue.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumHue.Name = "NumHue"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'NumSaturation
        '
        resources.ApplyResources(Me.NumSaturation, "NumSaturation")
        Me.NumSaturation.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumSaturation.Name = "NumSaturation"
        Me.NumSaturation.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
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
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblB)
        Me.GroupBox1.Controls.Add(Me.NumB)
        Me.GroupBox1.Controls.Add(Me.lblG)
        Me.GroupBox1.Controls.Add(Me.NumG)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.NumR)
        Me.GroupBox1.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabStop = True
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'InputTimingStrip
        '
        Me.InputTimingStrip.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.InputTimingStrip, "InputTimingStrip")
        Me.InputTimingStrip.Name = "InputTimingStrip"
        '
        'Timer1
        '
        '
        'frmVideoInputTimingEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.InputTimingStrip)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.NumSaturation)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NumHue)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NumFilter)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NumGamma)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NumBrightness)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbAspect)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumVSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumVPosition)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumHSize)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numHPosition)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoInputTimingEdit"
        Me.ShowInTaskbar = False
        CType(Me.numHPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumVPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbAspect As System.Windows.Forms.ComboBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents numHPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents NumHSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumVSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumVPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumBrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumFilter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumGamma As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumHue As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumSaturation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents NumG As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents NumB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents InputTimingStrip As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

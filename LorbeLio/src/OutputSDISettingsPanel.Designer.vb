<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputSDISettingsPanel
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputSDISettingsPanel))
        Me.cmbColorSpaceConv = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSDIOutputMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSecoundaryAudio = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPrimaryAudio = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbColorSpaceConv
        '
        resources.ApplyResources(Me.cmbColorSpaceConv, "cmbColorSpaceConv")
        Me.cmbColorSpaceConv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColorSpaceConv.FormattingEnabled = True
        Me.cmbColorSpaceConv.Items.AddRange(New Object() {resources.GetString("cmbColorSpaceConv.Items"), resources.GetString("cmbColorSpaceConv.Items1")})
        Me.cmbColorSpaceConv.Name = "cmbColorSpaceConv"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbSDIOutputMode
        '
        resources.ApplyResources(Me.cmbSDIOutputMode, "cmbSDIOutputMode")
        Me.cmbSDIOutputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSDIOutputMode.FormattingEnabled = True
        Me.cmbSDIOutputMode.Items.AddRange(New Object() {resources.GetString("cmbSDIOutputMode.Items"), resources.GetString("cmbSDIOutputMode.Items1"), resources.GetString("cmbSDIOutputMode.Items2"), resources.GetString("cmbSDIOutputMode.Items3")})
        Me.cmbSDIOutputMode.Name = "cmbSDIOutputMode"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.cmbSecoundaryAudio)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbPrimaryAudio)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbSecoundaryAudio
        '
        resources.ApplyResources(Me.cmbSecoundaryAudio, "cmbSecoundaryAudio")
        Me.cmbSecoundaryAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecoundaryAudio.FormattingEnabled = True
        Me.cmbSecoundaryAudio.Items.AddRange(New Object() {resources.GetString("cmbSecoundaryAudio.Items"), resources.GetString("cmbSecoundaryAudio.Items1"), resources.GetString("cmbSecoundaryAudio.Items2"), resources.GetString("cmbSecoundaryAudio.Items3")})
        Me.cmbSecoundaryAudio.Name = "cmbSecoundaryAudio"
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
        'cmbPrimaryAudio
        '
        resources.ApplyResources(Me.cmbPrimaryAudio, "cmbPrimaryAudio")
        Me.cmbPrimaryAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrimaryAudio.FormattingEnabled = True
        Me.cmbPrimaryAudio.Items.AddRange(New Object() {resources.GetString("cmbPrimaryAudio.Items"), resources.GetString("cmbPrimaryAudio.Items1"), resources.GetString("cmbPrimaryAudio.Items2"), resources.GetString("cmbPrimaryAudio.Items3")})
        Me.cmbPrimaryAudio.Name = "cmbPrimaryAudio"
        '
        'OutputSDISettingsPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbSDIOutputMode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbColorSpaceConv)
        Me.Controls.Add(Me.Label2)
        Me.Name = "OutputSDISettingsPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbColorSpaceConv As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSDIOutputMode As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbSecoundaryAudio As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbPrimaryAudio As ComboBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SDIInputSettingPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SDIInputSettingPanel))
        Me.cmbSDIDualStream = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSecoundaryAudio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPrimaryAudio = New System.Windows.Forms.ComboBox()
        Me.cmbSDIInputMode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbSDIDualStream
        '
        Me.cmbSDIDualStream.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSDIDualStream.FormattingEnabled = True
        Me.cmbSDIDualStream.Items.AddRange(New Object() {resources.GetString("cmbSDIDualStream.Items"), resources.GetString("cmbSDIDualStream.Items1")})
        resources.ApplyResources(Me.cmbSDIDualStream, "cmbSDIDualStream")
        Me.cmbSDIDualStream.Name = "cmbSDIDualStream"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbSecoundaryAudio)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbPrimaryAudio)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbSecoundaryAudio
        '
        Me.cmbSecoundaryAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecoundaryAudio.FormattingEnabled = True
        Me.cmbSecoundaryAudio.Items.AddRange(New Object() {resources.GetString("cmbSecoundaryAudio.Items"), resources.GetString("cmbSecoundaryAudio.Items1"), resources.GetString("cmbSecoundaryAudio.Items2"), resources.GetString("cmbSecoundaryAudio.Items3")})
        resources.ApplyResources(Me.cmbSecoundaryAudio, "cmbSecoundaryAudio")
        Me.cmbSecoundaryAudio.Name = "cmbSecoundaryAudio"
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
        'cmbPrimaryAudio
        '
        Me.cmbPrimaryAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrimaryAudio.FormattingEnabled = True
        Me.cmbPrimaryAudio.Items.AddRange(New Object() {resources.GetString("cmbPrimaryAudio.Items"), resources.GetString("cmbPrimaryAudio.Items1"), resources.GetString("cmbPrimaryAudio.Items2"), resources.GetString("cmbPrimaryAudio.Items3")})
        resources.ApplyResources(Me.cmbPrimaryAudio, "cmbPrimaryAudio")
        Me.cmbPrimaryAudio.Name = "cmbPrimaryAudio"
        '
        'cmbSDIInputMode
        '
        Me.cmbSDIInputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbSDIInputMode, "cmbSDIInputMode")
        Me.cmbSDIInputMode.FormattingEnabled = True
        Me.cmbSDIInputMode.Items.AddRange(New Object() {resources.GetString("cmbSDIInputMode.Items"), resources.GetString("cmbSDIInputMode.Items1"), resources.GetString("cmbSDIInputMode.Items2"), resources.GetString("cmbSDIInputMode.Items3"), resources.GetString("cmbSDIInputMode.Items4")})
        Me.cmbSDIInputMode.Name = "cmbSDIInputMode"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'SDIInputSettingPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.cmbSDIInputMode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbSDIDualStream)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SDIInputSettingPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbSDIDualStream As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbSecoundaryAudio As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbPrimaryAudio As ComboBox
    Friend WithEvents cmbSDIInputMode As ComboBox
    Friend WithEvents Label4 As Label
End Class

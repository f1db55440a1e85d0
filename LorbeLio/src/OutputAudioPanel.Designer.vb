<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputAudioPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputAudioPanel))
        Me.lblOutputLipSync = New System.Windows.Forms.Label()
        Me.cmbOutputMute = New System.Windows.Forms.ComboBox()
        Me.lblOutputMute = New System.Windows.Forms.Label()
        Me.numLipSync = New System.Windows.Forms.NumericUpDown()
        Me.cmbEmbeddedAudio = New System.Windows.Forms.ComboBox()
        Me.lblEmbeddedAudio = New System.Windows.Forms.Label()
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOutputLipSync
        '
        resources.ApplyResources(Me.lblOutputLipSync, "lblOutputLipSync")
        Me.lblOutputLipSync.Name = "lblOutputLipSync"
        '
        'cmbOutputMute
        '
        resources.ApplyResources(Me.cmbOutputMute, "cmbOutputMute")
        Me.cmbOutputMute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMute.FormattingEnabled = True
        Me.cmbOutputMute.Items.AddRange(New Object() {resources.GetString("cmbOutputMute.Items"), resources.GetString("cmbOutputMute.Items1")})
        Me.cmbOutputMute.Name = "cmbOutputMute"
        '
        'lblOutputMute
        '
        resources.ApplyResources(Me.lblOutputMute, "lblOutputMute")
        Me.lblOutputMute.Name = "lblOutputMute"
        '
        'numLipSync
        '
        resources.ApplyResources(Me.numLipSync, "numLipSync")
        Me.numLipSync.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.numLipSync.Name = "numLipSync"
        '
        'cmbEmbeddedAudio
        '
        resources.ApplyResources(Me.cmbEmbeddedAudio, "cmbEmbeddedAudio")
        Me.cmbEmbeddedAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmbeddedAudio.FormattingEnabled = True
        Me.cmbEmbeddedAudio.Name = "cmbEmbeddedAudio"
        '
        'lblEmbeddedAudio
        '
        resources.ApplyResources(Me.lblEmbeddedAudio, "lblEmbeddedAudio")
        Me.lblEmbeddedAudio.Name = "lblEmbeddedAudio"
        '
        'OutputAudioPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbEmbeddedAudio)
        Me.Controls.Add(Me.lblEmbeddedAudio)
        Me.Controls.Add(Me.numLipSync)
        Me.Controls.Add(Me.lblOutputLipSync)
        Me.Controls.Add(Me.cmbOutputMute)
        Me.Controls.Add(Me.lblOutputMute)
        Me.Name = "OutputAudioPanel"
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblOutputLipSync As Label
    Friend WithEvents cmbOutputMute As ComboBox
    Friend WithEvents lblOutputMute As Label
    Friend WithEvents numLipSync As NumericUpDown
    Friend WithEvents cmbEmbeddedAudio As ComboBox
    Friend WithEvents lblEmbeddedAudio As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AudioBoardSettingsEditForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioBoardSettingsEditForm))
        Me.numLipSync = New System.Windows.Forms.NumericUpDown()
        Me.lblOutputLipSync = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.cmbEmbeddedAudio = New System.Windows.Forms.ComboBox()
        Me.lblEmbeddedAudio = New System.Windows.Forms.Label()
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'numLipSync
        '
        resources.ApplyResources(Me.numLipSync, "numLipSync")
        Me.numLipSync.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.numLipSync.Name = "numLipSync"
        '
        'lblOutputLipSync
        '
        resources.ApplyResources(Me.lblOutputLipSync, "lblOutputLipSync")
        Me.lblOutputLipSync.Name = "lblOutputLipSync"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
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
        'AudioBoardSettingsEditForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbEmbeddedAudio)
        Me.Controls.Add(Me.lblEmbeddedAudio)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.numLipSync)
        Me.Controls.Add(Me.lblOutputLipSync)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AudioBoardSettingsEditForm"
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents numLipSync As NumericUpDown
    Friend WithEvents lblOutputLipSync As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents cmbEmbeddedAudio As ComboBox
    Friend WithEvents lblEmbeddedAudio As Label
End Class

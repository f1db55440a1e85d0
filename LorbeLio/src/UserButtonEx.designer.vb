<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserButtonEx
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserButtonEx))
        Me.button = New System.Windows.Forms.Button()
        Me.Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'button
        '
        resources.ApplyResources(Me.button, "button")
        Me.button.Name = "button"
        Me.button.TabStop = False
        Me.button.UseVisualStyleBackColor = True
        '
        'Label
        '
        resources.ApplyResources(Me.Label, "Label")
        Me.Label.Name = "Label"
        '
        'UserButtonEx
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.button)
        Me.Name = "UserButtonEx"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents button As Button
    Friend WithEvents Label As Label
End Class

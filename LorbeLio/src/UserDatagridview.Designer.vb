<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserDatagridview
    Inherits DataGridView


    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'DataGridView オーバーライドは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'メモ: 以下のプロシージャは、コンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して、変更できます。  
    'コード エディターを使って、変更しないでください。
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        ' UserDataGridView
        '
        Me.Name = "UserDataGridView"
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmButtonLock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmButtonLock))
        Me.grpKeyLock = New System.Windows.Forms.GroupBox()
        Me.chkPresetLoad = New System.Windows.Forms.CheckBox()
        Me.chkCh = New System.Windows.Forms.CheckBox()
        Me.chkMenu = New System.Windows.Forms.CheckBox()
        Me.chkKeyLock = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grpKeyLock.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpKeyLock
        '
        resources.ApplyResources(Me.grpKeyLock, "grpKeyLock")
        Me.grpKeyLock.Controls.Add(Me.chkPresetLoad)
        Me.grpKeyLock.Controls.Add(Me.chkCh)
        Me.grpKeyLock.Controls.Add(Me.chkMenu)
        Me.grpKeyLock.Name = "grpKeyLock"
        Me.grpKeyLock.TabStop = False
        '
        'chkPresetLoad
        '
        resources.ApplyResources(Me.chkPresetLoad, "chkPresetLoad")
        Me.chkPresetLoad.Name = "chkPresetLoad"
        Me.chkPresetLoad.UseVisualStyleBackColor = True
        '
        'chkCh
        '
        resources.ApplyResources(Me.chkCh, "chkCh")
        Me.chkCh.Name = "chkCh"
        Me.chkCh.UseVisualStyleBackColor = True
        '
        'chkMenu
        '
        resources.ApplyResources(Me.chkMenu, "chkMenu")
        Me.chkMenu.Name = "chkMenu"
        Me.chkMenu.UseVisualStyleBackColor = True
        '
        'chkKeyLock
        '
        resources.ApplyResources(Me.chkKeyLock, "chkKeyLock")
        Me.chkKeyLock.Name = "chkKeyLock"
        Me.chkKeyLock.UseVisualStyleBackColor = True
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
        Me.Panel1.Controls.Add(Me.chkKeyLock)
        Me.Panel1.Controls.Add(Me.grpKeyLock)
        Me.Panel1.Name = "Panel1"
        '
        'frmButtonLock
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmButtonLock"
        Me.ShowInTaskbar = False
        Me.grpKeyLock.ResumeLayout(False)
        Me.grpKeyLock.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpKeyLock As GroupBox
    Friend WithEvents chkMenu As CheckBox
    Friend WithEvents chkCh As CheckBox
    Friend WithEvents chkKeyLock As CheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel As Button
    Friend WithEvents chkPresetLoad As CheckBox
    Friend WithEvents Panel1 As Panel
End Class

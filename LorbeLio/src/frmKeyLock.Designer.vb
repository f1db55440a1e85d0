<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyLock
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKeyLock))
        Me.grpKeyLock = New System.Windows.Forms.GroupBox()
        Me.chkCh16 = New System.Windows.Forms.CheckBox()
        Me.chkPresetLoad = New System.Windows.Forms.CheckBox()
        Me.chkCh = New System.Windows.Forms.CheckBox()
        Me.chkMenu = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        Me.grpKeyLock.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpKeyLock
        '
        Me.grpKeyLock.Controls.Add(Me.chkCh16)
        Me.grpKeyLock.Controls.Add(Me.chkPresetLoad)
        Me.grpKeyLock.Controls.Add(Me.chkCh)
        Me.grpKeyLock.Controls.Add(Me.chkMenu)
        resources.ApplyResources(Me.grpKeyLock, "grpKeyLock")
        Me.grpKeyLock.Name = "grpKeyLock"
        Me.grpKeyLock.TabStop = False
        '
        'chkCh16
        '
        resources.ApplyResources(Me.chkCh16, "chkCh16")
        Me.chkCh16.Name = "chkCh16"
        Me.chkCh16.UseVisualStyleBackColor = True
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
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabStop = True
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
        'frmKeyLock
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.grpKeyLock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKeyLock"
        Me.ShowInTaskbar = False
        Me.grpKeyLock.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpKeyLock As System.Windows.Forms.GroupBox
    Friend WithEvents chkMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkCh As CheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel As Button
    Friend WithEvents chkPresetLoad As CheckBox
    Friend WithEvents chkCh16 As CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrontPowerKey
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrontPowerKey))
        Me.grpOnOff = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnOff = New System.Windows.Forms.Button()
        Me.btnOn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblFrontPowerKey = New System.Windows.Forms.Label()
        Me.TimerFrontPower = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFrontPowerKey2 = New System.Windows.Forms.Label()
        Me.grpOnOff.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpOnOff
        '
        Me.grpOnOff.Controls.Add(Me.ProgressBar1)
        Me.grpOnOff.Controls.Add(Me.btnOff)
        Me.grpOnOff.Controls.Add(Me.btnOn)
        resources.ApplyResources(Me.grpOnOff, "grpOnOff")
        Me.grpOnOff.Name = "grpOnOff"
        Me.grpOnOff.TabStop = False
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Maximum = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'btnOff
        '
        resources.ApplyResources(Me.btnOff, "btnOff")
        Me.btnOff.Name = "btnOff"
        Me.btnOff.UseVisualStyleBackColor = True
        '
        'btnOn
        '
        resources.ApplyResources(Me.btnOn, "btnOn")
        Me.btnOn.Name = "btnOn"
        Me.btnOn.UseVisualStyleBackColor = True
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
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'lblFrontPowerKey
        '
        Me.lblFrontPowerKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblFrontPowerKey, "lblFrontPowerKey")
        Me.lblFrontPowerKey.Name = "lblFrontPowerKey"
        '
        'TimerFrontPower
        '
        Me.TimerFrontPower.Interval = 5000
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblFrontPowerKey2)
        Me.Panel1.Controls.Add(Me.lblFrontPowerKey)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblFrontPowerKey2
        '
        resources.ApplyResources(Me.lblFrontPowerKey2, "lblFrontPowerKey2")
        Me.lblFrontPowerKey2.Name = "lblFrontPowerKey2"
        '
        'frmFrontPowerKey
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpOnOff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFrontPowerKey"
        Me.ShowInTaskbar = False
        Me.grpOnOff.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpOnOff As System.Windows.Forms.GroupBox
    Friend WithEvents btnOff As System.Windows.Forms.Button
    Friend WithEvents btnOn As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblFrontPowerKey As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TimerFrontPower As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblFrontPowerKey2 As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkTAudioBoardSettings = New System.Windows.Forms.CheckBox()
        Me.chkTSaveAllSettings = New System.Windows.Forms.CheckBox()
        Me.chkTBitmap = New System.Windows.Forms.CheckBox()
        Me.chkTOutputTiming = New System.Windows.Forms.CheckBox()
        Me.chkTInputTiming = New System.Windows.Forms.CheckBox()
        Me.chkTName = New System.Windows.Forms.CheckBox()
        Me.chkTOutput = New System.Windows.Forms.CheckBox()
        Me.chkTInput = New System.Windows.Forms.CheckBox()
        Me.chkTStatus = New System.Windows.Forms.CheckBox()
        Me.chkTFrontPowerKey = New System.Windows.Forms.CheckBox()
        Me.chkSwitchingMode = New System.Windows.Forms.CheckBox()
        Me.chkTEDID = New System.Windows.Forms.CheckBox()
        Me.chkTUserShare = New System.Windows.Forms.CheckBox()
        Me.chkTUserInit = New System.Windows.Forms.CheckBox()
        Me.chkTKeylock = New System.Windows.Forms.CheckBox()
        Me.chkTRestore = New System.Windows.Forms.CheckBox()
        Me.chkTBackup = New System.Windows.Forms.CheckBox()
        Me.chkTIP = New System.Windows.Forms.CheckBox()
        Me.chkTEditPresetMemory = New System.Windows.Forms.CheckBox()
        Me.chkTSavePresetMemory = New System.Windows.Forms.CheckBox()
        Me.chkTConnect = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkMTLoadAllSettings = New System.Windows.Forms.CheckBox()
        Me.chkMTLed = New System.Windows.Forms.CheckBox()
        Me.chkMTLoadPresetMemory = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.chkTAudioBoardSettings)
        Me.GroupBox4.Controls.Add(Me.chkTSaveAllSettings)
        Me.GroupBox4.Controls.Add(Me.chkTBitmap)
        Me.GroupBox4.Controls.Add(Me.chkTOutputTiming)
        Me.GroupBox4.Controls.Add(Me.chkTInputTiming)
        Me.GroupBox4.Controls.Add(Me.chkTName)
        Me.GroupBox4.Controls.Add(Me.chkTOutput)
        Me.GroupBox4.Controls.Add(Me.chkTInput)
        Me.GroupBox4.Controls.Add(Me.chkTStatus)
        Me.GroupBox4.Controls.Add(Me.chkTFrontPowerKey)
        Me.GroupBox4.Controls.Add(Me.chkSwitchingMode)
        Me.GroupBox4.Controls.Add(Me.chkTEDID)
        Me.GroupBox4.Controls.Add(Me.chkTUserShare)
        Me.GroupBox4.Controls.Add(Me.chkTUserInit)
        Me.GroupBox4.Controls.Add(Me.chkTKeylock)
        Me.GroupBox4.Controls.Add(Me.chkTRestore)
        Me.GroupBox4.Controls.Add(Me.chkTBackup)
        Me.GroupBox4.Controls.Add(Me.chkTIP)
        Me.GroupBox4.Controls.Add(Me.chkTEditPresetMemory)
        Me.GroupBox4.Controls.Add(Me.chkTSavePresetMemory)
        Me.GroupBox4.Controls.Add(Me.chkTConnect)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chkTAudioBoardSettings
        '
        resources.ApplyResources(Me.chkTAudioBoardSettings, "chkTAudioBoardSettings")
        Me.chkTAudioBoardSettings.Name = "chkTAudioBoardSettings"
        Me.chkTAudioBoardSettings.UseVisualStyleBackColor = True
        '
        'chkTSaveAllSettings
        '
        resources.ApplyResources(Me.chkTSaveAllSettings, "chkTSaveAllSettings")
        Me.chkTSaveAllSettings.Name = "chkTSaveAllSettings"
        Me.chkTSaveAllSettings.UseVisualStyleBackColor = True
        '
        'chkTBitmap
        '
        resources.ApplyResources(Me.chkTBitmap, "chkTBitmap")
        Me.chkTBitmap.Name = "chkTBitmap"
        Me.chkTBitmap.UseVisualStyleBackColor = True
        '
        'chkTOutputTiming
        '
        resources.ApplyResources(Me.chkTOutputTiming, "chkTOutputTiming")
        Me.chkTOutputTiming.Name = "chkTOutputTiming"
        Me.chkTOutputTiming.UseVisualStyleBackColor = True
        '
        'chkTInputTiming
        '
        resources.ApplyResources(Me.chkTInputTiming, "chkTInputTiming")
        Me.chkTInputTiming.Name = "chkTInputTiming"
        Me.chkTInputTiming.UseVisualStyleBackColor = True
        '
        'chkTName
        '
        resources.ApplyResources(Me.chkTName, "chkTName")
        Me.chkTName.Name = "chkTName"
        Me.chkTName.UseVisualStyleBackColor = True
        '
        'chkTOutput
        '
        resources.ApplyResources(Me.chkTOutput, "chkTOutput")
        Me.chkTOutput.Name = "chkTOutput"
        Me.chkTOutput.UseVisualStyleBackColor = True
        '
        'chkTInput
        '
        resources.ApplyResources(Me.chkTInput, "chkTInput")
        Me.chkTInput.Name = "chkTInput"
        Me.chkTInput.UseVisualStyleBackColor = True
        '
        'chkTStatus
        '
        resources.ApplyResources(Me.chkTStatus, "chkTStatus")
        Me.chkTStatus.Name = "chkTStatus"
        Me.chkTStatus.UseVisualStyleBackColor = True
        '
        'chkTFrontPowerKey
        '
        resources.ApplyResources(Me.chkTFrontPowerKey, "chkTFrontPowerKey")
        Me.chkTFrontPowerKey.Name = "chkTFrontPowerKey"
        Me.chkTFrontPowerKey.UseVisualStyleBackColor = True
        '
        'chkSwitchingMode
        '
        resources.ApplyResources(Me.chkSwitchingMode, "chkSwitchingMode")
        Me.chkSwitchingMode.Name = "chkSwitchingMode"
        Me.chkSwitchingMode.UseVisualStyleBackColor = True
        '
        'chkTEDID
        '
        resources.ApplyResources(Me.chkTEDID, "chkTEDID")
        Me.chkTEDID.Name = "chkTEDID"
        Me.chkTEDID.UseVisualStyleBackColor = True
        '
        'chkTUserShare
        '
        resources.ApplyResources(Me.chkTUserShare, "chkTUserShare")
        Me.chkTUserShare.Name = "chkTUserShare"
        Me.chkTUserShare.UseVisualStyleBackColor = True
        '
        'chkTUserInit
        '
        resources.ApplyResources(Me.chkTUserInit, "chkTUserInit")
        Me.chkTUserInit.Name = "chkTUserInit"
        Me.chkTUserInit.UseVisualStyleBackColor = True
        '
        'chkTKeylock
        '
        resources.ApplyResources(Me.chkTKeylock, "chkTKeylock")
        Me.chkTKeylock.Name = "chkTKeylock"
        Me.chkTKeylock.UseVisualStyleBackColor = True
        '
        'chkTRestore
        '
        resources.ApplyResources(Me.chkTRestore, "chkTRestore")
        Me.chkTRestore.Name = "chkTRestore"
        Me.chkTRestore.UseVisualStyleBackColor = True
        '
        'chkTBackup
        '
        resources.ApplyResources(Me.chkTBackup, "chkTBackup")
        Me.chkTBackup.Name = "chkTBackup"
        Me.chkTBackup.UseVisualStyleBackColor = True
        '
        'chkTIP
        '
        resources.ApplyResources(Me.chkTIP, "chkTIP")
        Me.chkTIP.Name = "chkTIP"
        Me.chkTIP.UseVisualStyleBackColor = True
        '
        'chkTEditPresetMemory
        '
        resources.ApplyResources(Me.chkTEditPresetMemory, "chkTEditPresetMemory")
        Me.chkTEditPresetMemory.Name = "chkTEditPresetMemory"
        Me.chkTEditPresetMemory.UseVisualStyleBackColor = True
        '
        'chkTSavePresetMemory
        '
        resources.ApplyResources(Me.chkTSavePresetMemory, "chkTSavePresetMemory")
        Me.chkTSavePresetMemory.Name = "chkTSavePresetMemory"
        Me.chkTSavePresetMemory.UseVisualStyleBackColor = True
        '
        'chkTConnect
        '
        resources.ApplyResources(Me.chkTConnect, "chkTConnect")
        Me.chkTConnect.Name = "chkTConnect"
        Me.chkTConnect.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.chkMTLoadAllSettings)
        Me.GroupBox5.Controls.Add(Me.chkMTLed)
        Me.GroupBox5.Controls.Add(Me.chkMTLoadPresetMemory)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'chkMTLoadAllSettings
        '
        resources.ApplyResources(Me.chkMTLoadAllSettings, "chkMTLoadAllSettings")
        Me.chkMTLoadAllSettings.Name = "chkMTLoadAllSettings"
        Me.chkMTLoadAllSettings.UseVisualStyleBackColor = True
        '
        'chkMTLed
        '
        resources.ApplyResources(Me.chkMTLed, "chkMTLed")
        Me.chkMTLed.Name = "chkMTLed"
        Me.chkMTLed.UseVisualStyleBackColor = True
        '
        'chkMTLoadPresetMemory
        '
        resources.ApplyResources(Me.chkMTLoadPresetMemory, "chkMTLoadPresetMemory")
        Me.chkMTLoadPresetMemory.Name = "chkMTLoadPresetMemory"
        Me.chkMTLoadPresetMemory.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'frmOptions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTEDID As System.Windows.Forms.CheckBox
    Friend WithEvents chkTUserShare As System.Windows.Forms.CheckBox
    Friend WithEvents chkTUserInit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTKeylock As System.Windows.Forms.CheckBox
    Friend WithEvents chkTRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkTIP As System.Windows.Forms.CheckBox
    Friend WithEvents chkTEditPresetMemory As System.Windows.Forms.CheckBox
    Friend WithEvents chkTSavePresetMemory As System.Windows.Forms.CheckBox
    Friend WithEvents chkTFrontPowerKey As System.Windows.Forms.CheckBox
    Friend WithEvents chkTConnect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMTLed As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTLoadPresetMemory As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents chkSwitchingMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkTStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkTOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTName As System.Windows.Forms.CheckBox
    Friend WithEvents chkTInputTiming As System.Windows.Forms.CheckBox
    Friend WithEvents chkTOutputTiming As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBitmap As System.Windows.Forms.CheckBox
    Friend WithEvents chkTSaveAllSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTLoadAllSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkTAudioBoardSettings As CheckBox
End Class

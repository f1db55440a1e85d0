Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPanel))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSwitchingMode = New System.Windows.Forms.Label()
        Me.pnlLoadPresetMemory = New System.Windows.Forms.Panel()
        Me.lblLoadPresetMemory = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripTConnect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuTVideoInputSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonVideoInputTiming = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoOutputSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonVideoOutputTiming = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBitmapSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAudioBoardSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTVideoEdid = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTSavePresetMemory = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTEditPresetMemory = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTAllSettings = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.基本設定CToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripChannel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemVideoInputSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemVideoInputTiming = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripVideoOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemVideoOutputSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemVideoOutputTiming = New System.Windows.Forms.ToolStripMenuItem()
        Me.BitmapSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioBoardSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuVideoEDID = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripPresetMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAllSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripUnitSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuIP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripUnitData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripmaintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuFrontPowerKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripShare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripInitalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報VToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpSwitchingMode = New System.Windows.Forms.GroupBox()
        Me.btnAudio = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnVA = New System.Windows.Forms.Button()
        Me.grpChannel = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOUT = New System.Windows.Forms.Label()
        Me.lblIN = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSend1 = New System.Windows.Forms.Button()
        Me.numOUT1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numIN1 = New System.Windows.Forms.NumericUpDown()
        Me.btnCrossPoint = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmMsg = New System.Windows.Forms.Timer(Me.components)
        Me.lblCrossPointEx = New System.Windows.Forms.Label()
        Me.grpAll = New System.Windows.Forms.Panel()
        Me.grdChannel = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnToggleMemory = New System.Windows.Forms.Button()
        Me.lblMemory = New System.Windows.Forms.Label()
        Me.UserBtn64 = New LorbeLio.UserButtonEx()
        Me.UserBtn63 = New LorbeLio.UserButtonEx()
        Me.UserBtn62 = New LorbeLio.UserButtonEx()
        Me.UserBtn61 = New LorbeLio.UserButtonEx()
        Me.UserBtn60 = New LorbeLio.UserButtonEx()
        Me.UserBtn59 = New LorbeLio.UserButtonEx()
        Me.UserBtn58 = New LorbeLio.UserButtonEx()
        Me.UserBtn57 = New LorbeLio.UserButtonEx()
        Me.UserBtn56 = New LorbeLio.UserButtonEx()
        Me.UserBtn55 = New LorbeLio.UserButtonEx()
        Me.UserBtn54 = New LorbeLio.UserButtonEx()
        Me.UserBtn53 = New LorbeLio.UserButtonEx()
        Me.UserBtn52 = New LorbeLio.UserButtonEx()
        Me.UserBtn51 = New LorbeLio.UserButtonEx()
        Me.UserBtn50 = New LorbeLio.UserButtonEx()
        Me.UserBtn49 = New LorbeLio.UserButtonEx()
        Me.UserBtn48 = New LorbeLio.UserButtonEx()
        Me.UserBtn47 = New LorbeLio.UserButtonEx()
        Me.UserBtn46 = New LorbeLio.UserButtonEx()
        Me.UserBtn45 = New LorbeLio.UserButtonEx()
        Me.UserBtn44 = New LorbeLio.UserButtonEx()
        Me.UserBtn43 = New LorbeLio.UserButtonEx()
        Me.UserBtn42 = New LorbeLio.UserButtonEx()
        Me.UserBtn41 = New LorbeLio.UserButtonEx()
        Me.UserBtn40 = New LorbeLio.UserButtonEx()
        Me.UserBtn39 = New LorbeLio.UserButtonEx()
        Me.UserBtn38 = New LorbeLio.UserButtonEx()
        Me.UserBtn37 = New LorbeLio.UserButtonEx()
        Me.UserBtn36 = New LorbeLio.UserButtonEx()
        Me.UserBtn35 = New LorbeLio.UserButtonEx()
        Me.UserBtn34 = New LorbeLio.UserButtonEx()
        Me.UserBtn32 = New LorbeLio.UserButtonEx()
        Me.UserBtn31 = New LorbeLio.UserButtonEx()
        Me.UserBtn30 = New LorbeLio.UserButtonEx()
        Me.UserBtn29 = New LorbeLio.UserButtonEx()
        Me.UserBtn28 = New LorbeLio.UserButtonEx()
        Me.UserBtn27 = New LorbeLio.UserButtonEx()
        Me.UserBtn26 = New LorbeLio.UserButtonEx()
        Me.UserBtn25 = New LorbeLio.UserButtonEx()
        Me.UserBtn24 = New LorbeLio.UserButtonEx()
        Me.UserBtn23 = New LorbeLio.UserButtonEx()
        Me.UserBtn22 = New LorbeLio.UserButtonEx()
        Me.UserBtn21 = New LorbeLio.UserButtonEx()
        Me.UserBtn20 = New LorbeLio.UserButtonEx()
        Me.UserBtn19 = New LorbeLio.UserButtonEx()
        Me.UserBtn18 = New LorbeLio.UserButtonEx()
        Me.UserBtn17 = New LorbeLio.UserButtonEx()
        Me.UserBtn16 = New LorbeLio.UserButtonEx()
        Me.UserBtn15 = New LorbeLio.UserButtonEx()
        Me.UserBtn14 = New LorbeLio.UserButtonEx()
        Me.UserBtn13 = New LorbeLio.UserButtonEx()
        Me.UserBtn12 = New LorbeLio.UserButtonEx()
        Me.UserBtn11 = New LorbeLio.UserButtonEx()
        Me.UserBtn10 = New LorbeLio.UserButtonEx()
        Me.UserBtn9 = New LorbeLio.UserButtonEx()
        Me.UserBtn8 = New LorbeLio.UserButtonEx()
        Me.UserBtn7 = New LorbeLio.UserButtonEx()
        Me.UserBtn6 = New LorbeLio.UserButtonEx()
        Me.UserBtn5 = New LorbeLio.UserButtonEx()
        Me.UserBtn4 = New LorbeLio.UserButtonEx()
        Me.UserBtn3 = New LorbeLio.UserButtonEx()
        Me.UserBtn2 = New LorbeLio.UserButtonEx()
        Me.UserBtn1 = New LorbeLio.UserButtonEx()
        Me.UserBtn33 = New LorbeLio.UserButtonEx()
        Me.pnlLoadPresetMemory.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.grpSwitchingMode.SuspendLayout()
        Me.grpChannel.SuspendLayout()
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.grpAll.SuspendLayout()
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSwitchingMode
        '
        resources.ApplyResources(Me.lblSwitchingMode, "lblSwitchingMode")
        Me.lblSwitchingMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblSwitchingMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSwitchingMode.ForeColor = System.Drawing.Color.Black
        Me.lblSwitchingMode.Name = "lblSwitchingMode"
        Me.lblSwitchingMode.UseMnemonic = False
        '
        'pnlLoadPresetMemory
        '
        resources.ApplyResources(Me.pnlLoadPresetMemory, "pnlLoadPresetMemory")
        Me.pnlLoadPresetMemory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn64)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn63)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn62)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn61)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn60)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn59)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn58)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn57)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn56)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn55)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn54)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn53)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn52)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn51)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn50)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn49)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn48)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn47)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn46)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn45)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn44)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn43)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn42)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn41)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn40)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn39)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn38)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn37)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn36)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn35)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn34)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn32)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn31)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn30)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn29)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn28)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn27)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn26)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn25)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn24)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn23)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn22)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn21)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn20)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn19)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn18)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn17)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn16)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn15)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn14)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn13)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn12)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn11)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn10)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn9)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn8)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn7)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn6)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn5)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn4)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn3)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn2)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn1)
        Me.pnlLoadPresetMemory.Controls.Add(Me.UserBtn33)
        Me.pnlLoadPresetMemory.Name = "pnlLoadPresetMemory"
        '
        'lblLoadPresetMemory
        '
        resources.ApplyResources(Me.lblLoadPresetMemory, "lblLoadPresetMemory")
        Me.lblLoadPresetMemory.Name = "lblLoadPresetMemory"
        '
        'SerialPort1
        '
        Me.SerialPort1.RtsEnable = True
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTConnect, Me.ToolStripMenuTVideoInputSetting, Me.ToolStripButtonVideoInputTiming, Me.ToolStripTVideoOutputSetting, Me.ToolStripButtonVideoOutputTiming, Me.ToolStripButtonBitmapSettings, Me.ToolStripTAudioBoardSettings, Me.ToolStripTVideoEdid, Me.ToolStripTSavePresetMemory, Me.ToolStripTEditPresetMemory, Me.ToolStripTAllSettings})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripTConnect
        '
        resources.ApplyResources(Me.ToolStripTConnect, "ToolStripTConnect")
        Me.ToolStripTConnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTConnect.Name = "ToolStripTConnect"
        '
        'ToolStripMenuTVideoInputSetting
        '
        resources.ApplyResources(Me.ToolStripMenuTVideoInputSetting, "ToolStripMenuTVideoInputSetting")
        Me.ToolStripMenuTVideoInputSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripMenuTVideoInputSetting.Name = "ToolStripMenuTVideoInputSetting"
        '
        'ToolStripButtonVideoInputTiming
        '
        resources.ApplyResources(Me.ToolStripButtonVideoInputTiming, "ToolStripButtonVideoInputTiming")
        Me.ToolStripButtonVideoInputTiming.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonVideoInputTiming.Name = "ToolStripButtonVideoInputTiming"
        '
        'ToolStripTVideoOutputSetting
        '
        resources.ApplyResources(Me.ToolStripTVideoOutputSetting, "ToolStripTVideoOutputSetting")
        Me.ToolStripTVideoOutputSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoOutputSetting.Name = "ToolStripTVideoOutputSetting"
        '
        'ToolStripButtonVideoOutputTiming
        '
        resources.ApplyResources(Me.ToolStripButtonVideoOutputTiming, "ToolStripButtonVideoOutputTiming")
        Me.ToolStripButtonVideoOutputTiming.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonVideoOutputTiming.Name = "ToolStripButtonVideoOutputTiming"
        '
        'ToolStripButtonBitmapSettings
        '
        resources.ApplyResources(Me.ToolStripButtonBitmapSettings, "ToolStripButtonBitmapSettings")
        Me.ToolStripButtonBitmapSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBitmapSettings.Name = "ToolStripButtonBitmapSettings"
        '
        'ToolStripTAudioBoardSettings
        '
        resources.ApplyResources(Me.ToolStripTAudioBoardSettings, "ToolStripTAudioBoardSettings")
        Me.ToolStripTAudioBoardSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAudioBoardSettings.Name = "ToolStripTAudioBoardSettings"
        '
        'ToolStripTVideoEdid
        '
        resources.ApplyResources(Me.ToolStripTVideoEdid, "ToolStripTVideoEdid")
        Me.ToolStripTVideoEdid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTVideoEdid.Name = "ToolStripTVideoEdid"
        '
        'ToolStripTSavePresetMemory
        '
        resources.ApplyResources(Me.ToolStripTSavePresetMemory, "ToolStripTSavePresetMemory")
        Me.ToolStripTSavePresetMemory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTSavePresetMemory.Name = "ToolStripTSavePresetMemory"
        '
        'ToolStripTEditPresetMemory
        '
        resources.ApplyResources(Me.ToolStripTEditPresetMemory, "ToolStripTEditPresetMemory")
        Me.ToolStripTEditPresetMemory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTEditPresetMemory.Name = "ToolStripTEditPresetMemory"
        '
        'ToolStripTAllSettings
        '
        resources.ApplyResources(Me.ToolStripTAllSettings, "ToolStripTAllSettings")
        Me.ToolStripTAllSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripTAllSettings.Name = "ToolStripTAllSettings"
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSettings, Me.ToolStripChannel, Me.ToolStripPresetMemory, Me.ToolStripUnitSettings, Me.ToolStripUnitData, Me.ToolStripmaintenance, Me.ToolStripTool, Me.ToolStripHelp})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripSettings
        '
        resources.ApplyResources(Me.ToolStripSettings, "ToolStripSettings")
        Me.ToolStripSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.基本設定CToolStripMenuItem1, Me.ToolStripMenuItem1, Me.終了ToolStripMenuItem})
        Me.ToolStripSettings.Name = "ToolStripSettings"
        '
        '基本設定CToolStripMenuItem1
        '
        resources.ApplyResources(Me.基本設定CToolStripMenuItem1, "基本設定CToolStripMenuItem1")
        Me.基本設定CToolStripMenuItem1.Name = "基本設定CToolStripMenuItem1"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        '終了ToolStripMenuItem
        '
        resources.ApplyResources(Me.終了ToolStripMenuItem, "終了ToolStripMenuItem")
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        '
        'ToolStripChannel
        '
        resources.ApplyResources(Me.ToolStripChannel, "ToolStripChannel")
        Me.ToolStripChannel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuVideoInput, Me.ToolStripVideoOutput, Me.ToolStripMenuVideoEDID})
        Me.ToolStripChannel.Name = "ToolStripChannel"
        '
        'ToolStripMenuVideoInput
        '
        resources.ApplyResources(Me.ToolStripMenuVideoInput, "ToolStripMenuVideoInput")
        Me.ToolStripMenuVideoInput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemVideoInputSetting, Me.ToolStripMenuItemVideoInputTiming})
        Me.ToolStripMenuVideoInput.Name = "ToolStripMenuVideoInput"
        '
        'ToolStripMenuItemVideoInputSetting
        '
        resources.ApplyResources(Me.ToolStripMenuItemVideoInputSetting, "ToolStripMenuItemVideoInputSetting")
        Me.ToolStripMenuItemVideoInputSetting.Name = "ToolStripMenuItemVideoInputSetting"
        '
        'ToolStripMenuItemVideoInputTiming
        '
        resources.ApplyResources(Me.ToolStripMenuItemVideoInputTiming, "ToolStripMenuItemVideoInputTiming")
        Me.ToolStripMenuItemVideoInputTiming.Name = "ToolStripMenuItemVideoInputTiming"
        '
        'ToolStripVideoOutput
        '
        resources.ApplyResources(Me.ToolStripVideoOutput, "ToolStripVideoOutput")
        Me.ToolStripVideoOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemVideoOutputSetting, Me.ToolStripMenuItemVideoOutputTiming, Me.BitmapSettingsToolStripMenuItem, Me.AudioBoardSettingsToolStripMenuItem})
        Me.ToolStripVideoOutput.Name = "ToolStripVideoOutput"
        '
        'ToolStripMenuItemVideoOutputSetting
        '
        resources.ApplyResources(Me.ToolStripMenuItemVideoOutputSetting, "ToolStripMenuItemVideoOutputSetting")
        Me.ToolStripMenuItemVideoOutputSetting.Name = "ToolStripMenuItemVideoOutputSetting"
        '
        'ToolStripMenuItemVideoOutputTiming
        '
        resources.ApplyResources(Me.ToolStripMenuItemVideoOutputTiming, "ToolStripMenuItemVideoOutputTiming")
        Me.ToolStripMenuItemVideoOutputTiming.Name = "ToolStripMenuItemVideoOutputTiming"
        '
        'BitmapSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.BitmapSettingsToolStripMenuItem, "BitmapSettingsToolStripMenuItem")
        Me.BitmapSettingsToolStripMenuItem.Name = "BitmapSettingsToolStripMenuItem"
        '
        'AudioBoardSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.AudioBoardSettingsToolStripMenuItem, "AudioBoardSettingsToolStripMenuItem")
        Me.AudioBoardSettingsToolStripMenuItem.Name = "AudioBoardSettingsToolStripMenuItem"
        '
        'ToolStripMenuVideoEDID
        '
        resources.ApplyResources(Me.ToolStripMenuVideoEDID, "ToolStripMenuVideoEDID")
        Me.ToolStripMenuVideoEDID.Name = "ToolStripMenuVideoEDID"
        '
        'ToolStripPresetMemory
        '
        resources.ApplyResources(Me.ToolStripPresetMemory, "ToolStripPresetMemory")
        Me.ToolStripPresetMemory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuSave, Me.ToolStripMenuEdit, Me.SaveAllSettingsToolStripMenuItem})
        Me.ToolStripPresetMemory.Name = "ToolStripPresetMemory"
        '
        'ToolStripMenuSave
        '
        resources.ApplyResources(Me.ToolStripMenuSave, "ToolStripMenuSave")
        Me.ToolStripMenuSave.Name = "ToolStripMenuSave"
        '
        'ToolStripMenuEdit
        '
        resources.ApplyResources(Me.ToolStripMenuEdit, "ToolStripMenuEdit")
        Me.ToolStripMenuEdit.Name = "ToolStripMenuEdit"
        '
        'SaveAllSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveAllSettingsToolStripMenuItem, "SaveAllSettingsToolStripMenuItem")
        Me.SaveAllSettingsToolStripMenuItem.Name = "SaveAllSettingsToolStripMenuItem"
        '
        'ToolStripUnitSettings
        '
        resources.ApplyResources(Me.ToolStripUnitSettings, "ToolStripUnitSettings")
        Me.ToolStripUnitSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuIP, Me.ToolStripMenuKey})
        Me.ToolStripUnitSettings.Name = "ToolStripUnitSettings"
        '
        'ToolStripMenuIP
        '
        resources.ApplyResources(Me.ToolStripMenuIP, "ToolStripMenuIP")
        Me.ToolStripMenuIP.Name = "ToolStripMenuIP"
        '
        'ToolStripMenuKey
        '
        resources.ApplyResources(Me.ToolStripMenuKey, "ToolStripMenuKey")
        Me.ToolStripMenuKey.Name = "ToolStripMenuKey"
        '
        'ToolStripUnitData
        '
        resources.ApplyResources(Me.ToolStripUnitData, "ToolStripUnitData")
        Me.ToolStripUnitData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBackup, Me.ToolStripRestore, Me.ExportToolStripMenuItem})
        Me.ToolStripUnitData.Name = "ToolStripUnitData"
        '
        'ToolStripBackup
        '
        resources.ApplyResources(Me.ToolStripBackup, "ToolStripBackup")
        Me.ToolStripBackup.Name = "ToolStripBackup"
        '
        'ToolStripRestore
        '
        resources.ApplyResources(Me.ToolStripRestore, "ToolStripRestore")
        Me.ToolStripRestore.Name = "ToolStripRestore"
        '
        'ExportToolStripMenuItem
        '
        resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        '
        'ToolStripmaintenance
        '
        resources.ApplyResources(Me.ToolStripmaintenance, "ToolStripmaintenance")
        Me.ToolStripmaintenance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuFrontPowerKey, Me.ToolStripMenuStatus})
        Me.ToolStripmaintenance.Name = "ToolStripmaintenance"
        '
        'ToolStripMenuFrontPowerKey
        '
        resources.ApplyResources(Me.ToolStripMenuFrontPowerKey, "ToolStripMenuFrontPowerKey")
        Me.ToolStripMenuFrontPowerKey.Name = "ToolStripMenuFrontPowerKey"
        '
        'ToolStripMenuStatus
        '
        resources.ApplyResources(Me.ToolStripMenuStatus, "ToolStripMenuStatus")
        Me.ToolStripMenuStatus.Name = "ToolStripMenuStatus"
        '
        'ToolStripTool
        '
        resources.ApplyResources(Me.ToolStripTool, "ToolStripTool")
        Me.ToolStripTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuName, Me.ToolStripMenuOption, Me.ToolStripShare, Me.ToolStripInitalize, Me.ToolStripPassword})
        Me.ToolStripTool.Name = "ToolStripTool"
        '
        'ToolStripMenuName
        '
        resources.ApplyResources(Me.ToolStripMenuName, "ToolStripMenuName")
        Me.ToolStripMenuName.Name = "ToolStripMenuName"
        '
        'ToolStripMenuOption
        '
        resources.ApplyResources(Me.ToolStripMenuOption, "ToolStripMenuOption")
        Me.ToolStripMenuOption.Name = "ToolStripMenuOption"
        '
        'ToolStripShare
        '
        resources.ApplyResources(Me.ToolStripShare, "ToolStripShare")
        Me.ToolStripShare.Name = "ToolStripShare"
        '
        'ToolStripInitalize
        '
        resources.ApplyResources(Me.ToolStripInitalize, "ToolStripInitalize")
        Me.ToolStripInitalize.Name = "ToolStripInitalize"
        '
        'ToolStripPassword
        '
        resources.ApplyResources(Me.ToolStripPassword, "ToolStripPassword")
        Me.ToolStripPassword.Name = "ToolStripPassword"
        '
        'ToolStripHelp
        '
        resources.ApplyResources(Me.ToolStripHelp, "ToolStripHelp")
        Me.ToolStripHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報VToolStripMenuItem1})
        Me.ToolStripHelp.Name = "ToolStripHelp"
        '
        'バージョン情報VToolStripMenuItem1
        '
        resources.ApplyResources(Me.バージョン情報VToolStripMenuItem1, "バージョン情報VToolStripMenuItem1")
        Me.バージョン情報VToolStripMenuItem1.Name = "バージョン情報VToolStripMenuItem1"
        '
        'grpSwitchingMode
        '
        resources.ApplyResources(Me.grpSwitchingMode, "grpSwitchingMode")
        Me.grpSwitchingMode.Controls.Add(Me.btnAudio)
        Me.grpSwitchingMode.Controls.Add(Me.btnVideo)
        Me.grpSwitchingMode.Controls.Add(Me.btnVA)
        Me.grpSwitchingMode.Controls.Add(Me.lblSwitchingMode)
        Me.grpSwitchingMode.Name = "grpSwitchingMode"
        Me.grpSwitchingMode.TabStop = False
        '
        'btnAudio
        '
        resources.ApplyResources(Me.btnAudio, "btnAudio")
        Me.btnAudio.BackColor = System.Drawing.SystemColors.Control
        Me.btnAudio.ForeColor = System.Drawing.Color.Black
        Me.btnAudio.Name = "btnAudio"
        Me.btnAudio.UseVisualStyleBackColor = True
        '
        'btnVideo
        '
        resources.ApplyResources(Me.btnVideo, "btnVideo")
        Me.btnVideo.ForeColor = System.Drawing.Color.Black
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.UseVisualStyleBackColor = True
        '
        'btnVA
        '
        resources.ApplyResources(Me.btnVA, "btnVA")
        Me.btnVA.ForeColor = System.Drawing.Color.Black
        Me.btnVA.Name = "btnVA"
        Me.btnVA.UseVisualStyleBackColor = True
        '
        'grpChannel
        '
        resources.ApplyResources(Me.grpChannel, "grpChannel")
        Me.grpChannel.Controls.Add(Me.Label2)
        Me.grpChannel.Controls.Add(Me.lblOUT)
        Me.grpChannel.Controls.Add(Me.lblIN)
        Me.grpChannel.Controls.Add(Me.Label18)
        Me.grpChannel.Controls.Add(Me.Label17)
        Me.grpChannel.Controls.Add(Me.btnSend1)
        Me.grpChannel.Controls.Add(Me.numOUT1)
        Me.grpChannel.Controls.Add(Me.Label1)
        Me.grpChannel.Controls.Add(Me.numIN1)
        Me.grpChannel.Name = "grpChannel"
        Me.grpChannel.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblOUT
        '
        resources.ApplyResources(Me.lblOUT, "lblOUT")
        Me.lblOUT.Name = "lblOUT"
        '
        'lblIN
        '
        resources.ApplyResources(Me.lblIN, "lblIN")
        Me.lblIN.Name = "lblIN"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'btnSend1
        '
        resources.ApplyResources(Me.btnSend1, "btnSend1")
        Me.btnSend1.Name = "btnSend1"
        Me.btnSend1.UseVisualStyleBackColor = True
        '
        'numOUT1
        '
        resources.ApplyResources(Me.numOUT1, "numOUT1")
        Me.numOUT1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numOUT1.Name = "numOUT1"
        Me.numOUT1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numIN1
        '
        resources.ApplyResources(Me.numIN1, "numIN1")
        Me.numIN1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numIN1.Name = "numIN1"
        Me.numIN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCrossPoint
        '
        resources.ApplyResources(Me.btnCrossPoint, "btnCrossPoint")
        Me.btnCrossPoint.Name = "btnCrossPoint"
        Me.btnCrossPoint.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "00.bmp")
        Me.ImageList1.Images.SetKeyName(1, "11.bmp")
        Me.ImageList1.Images.SetKeyName(2, "10.bmp")
        Me.ImageList1.Images.SetKeyName(3, "01.bmp")
        Me.ImageList1.Images.SetKeyName(4, "22.bmp")
        Me.ImageList1.Images.SetKeyName(5, "OUT.bmp")
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'tmMsg
        '
        Me.tmMsg.Interval = 2000
        '
        'lblCrossPointEx
        '
        resources.ApplyResources(Me.lblCrossPointEx, "lblCrossPointEx")
        Me.lblCrossPointEx.Name = "lblCrossPointEx"
        '
        'grpAll
        '
        resources.ApplyResources(Me.grpAll, "grpAll")
        Me.grpAll.Controls.Add(Me.grpSwitchingMode)
        Me.grpAll.Controls.Add(Me.grpChannel)
        Me.grpAll.Name = "grpAll"
        '
        'grdChannel
        '
        resources.ApplyResources(Me.grdChannel, "grdChannel")
        Me.grdChannel.AllowUserToAddRows = False
        Me.grdChannel.AllowUserToDeleteRows = False
        Me.grdChannel.AllowUserToResizeColumns = False
        Me.grdChannel.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdChannel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdChannel.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdChannel.MultiSelect = False
        Me.grdChannel.Name = "grdChannel"
        Me.grdChannel.ReadOnly = True
        Me.grdChannel.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdChannel.RowHeadersVisible = False
        Me.grdChannel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.grdChannel.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.grdChannel.RowTemplate.Height = 21
        Me.grdChannel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdChannel.TabStop = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column1.FillWeight = 120.0!
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.FillWeight = 120.0!
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.FillWeight = 120.0!
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.FillWeight = 120.0!
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column5.FillWeight = 120.0!
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column6.FillWeight = 120.0!
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column7.FillWeight = 120.0!
        resources.ApplyResources(Me.Column7, "Column7")
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column8.FillWeight = 120.0!
        resources.ApplyResources(Me.Column8, "Column8")
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column9.FillWeight = 120.0!
        resources.ApplyResources(Me.Column9, "Column9")
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column10.FillWeight = 120.0!
        resources.ApplyResources(Me.Column10, "Column10")
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column11.FillWeight = 120.0!
        resources.ApplyResources(Me.Column11, "Column11")
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column12.FillWeight = 120.0!
        resources.ApplyResources(Me.Column12, "Column12")
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnToggleMemory
        '
        resources.ApplyResources(Me.btnToggleMemory, "btnToggleMemory")
        Me.btnToggleMemory.ForeColor = System.Drawing.Color.Black
        Me.btnToggleMemory.Name = "btnToggleMemory"
        Me.btnToggleMemory.UseVisualStyleBackColor = True
        '
        'lblMemory
        '
        resources.ApplyResources(Me.lblMemory, "lblMemory")
        Me.lblMemory.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblMemory.Name = "lblMemory"
        '
        'UserBtn64
        '
        resources.ApplyResources(Me.UserBtn64, "UserBtn64")
        Me.UserBtn64.Name = "UserBtn64"
        Me.UserBtn64.TabStop = False
        '
        'UserBtn63
        '
        resources.ApplyResources(Me.UserBtn63, "UserBtn63")
        Me.UserBtn63.Name = "UserBtn63"
        Me.UserBtn63.TabStop = False
        '
        'UserBtn62
        '
        resources.ApplyResources(Me.UserBtn62, "UserBtn62")
        Me.UserBtn62.Name = "UserBtn62"
        Me.UserBtn62.TabStop = False
        '
        'UserBtn61
        '
        resources.ApplyResources(Me.UserBtn61, "UserBtn61")
        Me.UserBtn61.Name = "UserBtn61"
        Me.UserBtn61.TabStop = False
        '
        'UserBtn60
        '
        resources.ApplyResources(Me.UserBtn60, "UserBtn60")
        Me.UserBtn60.Name = "UserBtn60"
        Me.UserBtn60.TabStop = False
        '
        'UserBtn59
        '
        resources.ApplyResources(Me.UserBtn59, "UserBtn59")
        Me.UserBtn59.Name = "UserBtn59"
        Me.UserBtn59.TabStop = False
        '
        'UserBtn58
        '
        resources.ApplyResources(Me.UserBtn58, "UserBtn58")
        Me.UserBtn58.Name = "UserBtn58"
        Me.UserBtn58.TabStop = False
        '
        'UserBtn57
        '
        resources.ApplyResources(Me.UserBtn57, "UserBtn57")
        Me.UserBtn57.Name = "UserBtn57"
        Me.UserBtn57.TabStop = False
        '
        'UserBtn56
        '
        resources.ApplyResources(Me.UserBtn56, "UserBtn56")
        Me.UserBtn56.Name = "UserBtn56"
        Me.UserBtn56.TabStop = False
        '
        'UserBtn55
        '
        resources.ApplyResources(Me.UserBtn55, "UserBtn55")
        Me.UserBtn55.Name = "UserBtn55"
        Me.UserBtn55.TabStop = False
        '
        'UserBtn54
        '
        resources.ApplyResources(Me.UserBtn54, "UserBtn54")
        Me.UserBtn54.Name = "UserBtn54"
        Me.UserBtn54.TabStop = False
        '
        'UserBtn53
        '
        resources.ApplyResources(Me.UserBtn53, "UserBtn53")
        Me.UserBtn53.Name = "UserBtn53"
        Me.UserBtn53.TabStop = False
        '
        'UserBtn52
        '
        resources.ApplyResources(Me.UserBtn52, "UserBtn52")
        Me.UserBtn52.Name = "UserBtn52"
        Me.UserBtn52.TabStop = False
        '
        'UserBtn51
        '
        resources.ApplyResources(Me.UserBtn51, "UserBtn51")
        Me.UserBtn51.Name = "UserBtn51"
        Me.UserBtn51.TabStop = False
        '
        'UserBtn50
        '
        resources.ApplyResources(Me.UserBtn50, "UserBtn50")
        Me.UserBtn50.Name = "UserBtn50"
        Me.UserBtn50.TabStop = False
        '
        'UserBtn49
        '
        resources.ApplyResources(Me.UserBtn49, "UserBtn49")
        Me.UserBtn49.Name = "UserBtn49"
        Me.UserBtn49.TabStop = False
        '
        'UserBtn48
        '
        resources.ApplyResources(Me.UserBtn48, "UserBtn48")
        Me.UserBtn48.Name = "UserBtn48"
        Me.UserBtn48.TabStop = False
        '
        'UserBtn47
        '
        resources.ApplyResources(Me.UserBtn47, "UserBtn47")
        Me.UserBtn47.Name = "UserBtn47"
        Me.UserBtn47.TabStop = False
        '
        'UserBtn46
        '
        resources.ApplyResources(Me.UserBtn46, "UserBtn46")
        Me.UserBtn46.Name = "UserBtn46"
        Me.UserBtn46.TabStop = False
        '
        'UserBtn45
        '
        resources.ApplyResources(Me.UserBtn45, "UserBtn45")
        Me.UserBtn45.Name = "UserBtn45"
        Me.UserBtn45.TabStop = False
        '
        'UserBtn44
        '
        resources.ApplyResources(Me.UserBtn44, "UserBtn44")
        Me.UserBtn44.Name = "UserBtn44"
        Me.UserBtn44.TabStop = False
        '
        'UserBtn43
        '
        resources.ApplyResources(Me.UserBtn43, "UserBtn43")
        Me.UserBtn43.Name = "UserBtn43"
        Me.UserBtn43.TabStop = False
        '
        'UserBtn42
        '
        resources.ApplyResources(Me.UserBtn42, "UserBtn42")
        Me.UserBtn42.Name = "UserBtn42"
        Me.UserBtn42.TabStop = False
        '
        'UserBtn41
        '
        resources.ApplyResources(Me.UserBtn41, "UserBtn41")
        Me.UserBtn41.Name = "UserBtn41"
        Me.UserBtn41.TabStop = False
        '
        'UserBtn40
        '
        resources.ApplyResources(Me.UserBtn40, "UserBtn40")
        Me.UserBtn40.Name = "UserBtn40"
        Me.UserBtn40.TabStop = False
        '
        'UserBtn39
        '
        resources.ApplyResources(Me.UserBtn39, "UserBtn39")
        Me.UserBtn39.Name = "UserBtn39"
        Me.UserBtn39.TabStop = False
        '
        'UserBtn38
        '
        resources.ApplyResources(Me.UserBtn38, "UserBtn38")
        Me.UserBtn38.Name = "UserBtn38"
        Me.UserBtn38.TabStop = False
        '
        'UserBtn37
        '
        resources.ApplyResources(Me.UserBtn37, "UserBtn37")
        Me.UserBtn37.Name = "UserBtn37"
        Me.UserBtn37.TabStop = False
        '
        'UserBtn36
        '
        resources.ApplyResources(Me.UserBtn36, "UserBtn36")
        Me.UserBtn36.Name = "UserBtn36"
        Me.UserBtn36.TabStop = False
        '
        'UserBtn35
        '
        resources.ApplyResources(Me.UserBtn35, "UserBtn35")
        Me.UserBtn35.Name = "UserBtn35"
        Me.UserBtn35.TabStop = False
        '
        'UserBtn34
        '
        resources.ApplyResources(Me.UserBtn34, "UserBtn34")
        Me.UserBtn34.Name = "UserBtn34"
        Me.UserBtn34.TabStop = False
        '
        'UserBtn32
        '
        resources.ApplyResources(Me.UserBtn32, "UserBtn32")
        Me.UserBtn32.Name = "UserBtn32"
        Me.UserBtn32.TabStop = False
        '
        'UserBtn31
        '
        resources.ApplyResources(Me.UserBtn31, "UserBtn31")
        Me.UserBtn31.Name = "UserBtn31"
        Me.UserBtn31.TabStop = False
        '
        'UserBtn30
        '
        resources.ApplyResources(Me.UserBtn30, "UserBtn30")
        Me.UserBtn30.Name = "UserBtn30"
        Me.UserBtn30.TabStop = False
        '
        'UserBtn29
        '
        resources.ApplyResources(Me.UserBtn29, "UserBtn29")
        Me.UserBtn29.Name = "UserBtn29"
        Me.UserBtn29.TabStop = False
        '
        'UserBtn28
        '
        resources.ApplyResources(Me.UserBtn28, "UserBtn28")
        Me.UserBtn28.Name = "UserBtn28"
        Me.UserBtn28.TabStop = False
        '
        'UserBtn27
        '
        resources.ApplyResources(Me.UserBtn27, "UserBtn27")
        Me.UserBtn27.Name = "UserBtn27"
        Me.UserBtn27.TabStop = False
        '
        'UserBtn26
        '
        resources.ApplyResources(Me.UserBtn26, "UserBtn26")
        Me.UserBtn26.Name = "UserBtn26"
        Me.UserBtn26.TabStop = False
        '
        'UserBtn25
        '
        resources.ApplyResources(Me.UserBtn25, "UserBtn25")
        Me.UserBtn25.Name = "UserBtn25"
        Me.UserBtn25.TabStop = False
        '
        'UserBtn24
        '
        resources.ApplyResources(Me.UserBtn24, "UserBtn24")
        Me.UserBtn24.Name = "UserBtn24"
        Me.UserBtn24.TabStop = False
        '
        'UserBtn23
        '
        resources.ApplyResources(Me.UserBtn23, "UserBtn23")
        Me.UserBtn23.Name = "UserBtn23"
        Me.UserBtn23.TabStop = False
        '
        'UserBtn22
        '
        resources.ApplyResources(Me.UserBtn22, "UserBtn22")
        Me.UserBtn22.Name = "UserBtn22"
        Me.UserBtn22.TabStop = False
        '
        'UserBtn21
        '
        resources.ApplyResources(Me.UserBtn21, "UserBtn21")
        Me.UserBtn21.Name = "UserBtn21"
        Me.UserBtn21.TabStop = False
        Me.UserBtn21.Tag = "21"
        '
        'UserBtn20
        '
        resources.ApplyResources(Me.UserBtn20, "UserBtn20")
        Me.UserBtn20.Name = "UserBtn20"
        Me.UserBtn20.TabStop = False
        Me.UserBtn20.Tag = "20"
        '
        'UserBtn19
        '
        resources.ApplyResources(Me.UserBtn19, "UserBtn19")
        Me.UserBtn19.Name = "UserBtn19"
        Me.UserBtn19.TabStop = False
        Me.UserBtn19.Tag = "19"
        '
        'UserBtn18
        '
        resources.ApplyResources(Me.UserBtn18, "UserBtn18")
        Me.UserBtn18.Name = "UserBtn18"
        Me.UserBtn18.TabStop = False
        Me.UserBtn18.Tag = "18"
        '
        'UserBtn17
        '
        resources.ApplyResources(Me.UserBtn17, "UserBtn17")
        Me.UserBtn17.Name = "UserBtn17"
        Me.UserBtn17.TabStop = False
        Me.UserBtn17.Tag = "17"
        '
        'UserBtn16
        '
        resources.ApplyResources(Me.UserBtn16, "UserBtn16")
        Me.UserBtn16.Name = "UserBtn16"
        Me.UserBtn16.TabStop = False
        Me.UserBtn16.Tag = "16"
        '
        'UserBtn15
        '
        resources.ApplyResources(Me.UserBtn15, "UserBtn15")
        Me.UserBtn15.Name = "UserBtn15"
        Me.UserBtn15.TabStop = False
        Me.UserBtn15.Tag = "15"
        '
        'UserBtn14
        '
        resources.ApplyResources(Me.UserBtn14, "UserBtn14")
        Me.UserBtn14.Name = "UserBtn14"
        Me.UserBtn14.TabStop = False
        Me.UserBtn14.Tag = "14"
        '
        'UserBtn13
        '
        resources.ApplyResources(Me.UserBtn13, "UserBtn13")
        Me.UserBtn13.Name = "UserBtn13"
        Me.UserBtn13.TabStop = False
        Me.UserBtn13.Tag = "13"
        '
        'UserBtn12
        '
        resources.ApplyResources(Me.UserBtn12, "UserBtn12")
        Me.UserBtn12.Name = "UserBtn12"
        Me.UserBtn12.TabStop = False
        Me.UserBtn12.Tag = "12"
        '
        'UserBtn11
        '
        resources.ApplyResources(Me.UserBtn11, "UserBtn11")
        Me.UserBtn11.Name = "UserBtn11"
        Me.UserBtn11.TabStop = False
        Me.UserBtn11.Tag = "11"
        '
        'UserBtn10
        '
        resources.ApplyResources(Me.UserBtn10, "UserBtn10")
        Me.UserBtn10.Name = "UserBtn10"
        Me.UserBtn10.TabStop = False
        Me.UserBtn10.Tag = "10"
        '
        'UserBtn9
        '
        resources.ApplyResources(Me.UserBtn9, "UserBtn9")
        Me.UserBtn9.Name = "UserBtn9"
        Me.UserBtn9.TabStop = False
        Me.UserBtn9.Tag = "9"
        '
        'UserBtn8
        '
        resources.ApplyResources(Me.UserBtn8, "UserBtn8")
        Me.UserBtn8.Name = "UserBtn8"
        Me.UserBtn8.TabStop = False
        Me.UserBtn8.Tag = "8"
        '
        'UserBtn7
        '
        resources.ApplyResources(Me.UserBtn7, "UserBtn7")
        Me.UserBtn7.Name = "UserBtn7"
        Me.UserBtn7.TabStop = False
        Me.UserBtn7.Tag = "7"
        '
        'UserBtn6
        '
        resources.ApplyResources(Me.UserBtn6, "UserBtn6")
        Me.UserBtn6.Name = "UserBtn6"
        Me.UserBtn6.TabStop = False
        Me.UserBtn6.Tag = "6"
        '
        'UserBtn5
        '
        resources.ApplyResources(Me.UserBtn5, "UserBtn5")
        Me.UserBtn5.Name = "UserBtn5"
        Me.UserBtn5.TabStop = False
        Me.UserBtn5.Tag = "5"
        '
        'UserBtn4
        '
        resources.ApplyResources(Me.UserBtn4, "UserBtn4")
        Me.UserBtn4.Name = "UserBtn4"
        Me.UserBtn4.TabStop = False
        Me.UserBtn4.Tag = "4"
        '
        'UserBtn3
        '
        resources.ApplyResources(Me.UserBtn3, "UserBtn3")
        Me.UserBtn3.Name = "UserBtn3"
        Me.UserBtn3.TabStop = False
        Me.UserBtn3.Tag = "3"
        '
        'UserBtn2
        '
        resources.ApplyResources(Me.UserBtn2, "UserBtn2")
        Me.UserBtn2.Name = "UserBtn2"
        Me.UserBtn2.TabStop = False
        Me.UserBtn2.Tag = "2"
        '
        'UserBtn1
        '
        resources.ApplyResources(Me.UserBtn1, "UserBtn1")
        Me.UserBtn1.Name = "UserBtn1"
        Me.UserBtn1.TabStop = False
        Me.UserBtn1.Tag = "1"
        '
        'UserBtn33
        '
        resources.ApplyResources(Me.UserBtn33, "UserBtn33")
        Me.UserBtn33.Name = "UserBtn33"
        Me.UserBtn33.TabStop = False
        '
        'frmMainPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblMemory)
        Me.Controls.Add(Me.btnToggleMemory)
        Me.Controls.Add(Me.grdChannel)
        Me.Controls.Add(Me.grpAll)
        Me.Controls.Add(Me.pnlLoadPresetMemory)
        Me.Controls.Add(Me.btnCrossPoint)
        Me.Controls.Add(Me.lblCrossPointEx)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblLoadPresetMemory)
        Me.Name = "frmMainPanel"
        Me.KeyPreview = True
        Me.pnlLoadPresetMemory.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.grpSwitchingMode.ResumeLayout(False)
        Me.grpChannel.ResumeLayout(False)
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.grpAll.ResumeLayout(False)
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

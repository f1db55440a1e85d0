<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIP))
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grpRS = New System.Windows.Forms.GroupBox()
        Me.LabelTransmissionCritical = New System.Windows.Forms.Label()
        Me.grpTransmissionMode = New System.Windows.Forms.GroupBox()
        Me.RadioTrandmissionMode = New System.Windows.Forms.RadioButton()
        Me.RadioNormalMode = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbStopBit = New System.Windows.Forms.ComboBox()
        Me.cmbParity = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbBps = New System.Windows.Forms.ComboBox()
        Me.grpLAN = New System.Windows.Forms.GroupBox()
        Me.grpAutoDisconnect = New System.Windows.Forms.GroupBox()
        Me.optOff = New System.Windows.Forms.RadioButton()
        Me.optOn = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.lblLANTransmissionCritical = New System.Windows.Forms.Label()
        Me.grpLANTransmissionMode = New System.Windows.Forms.GroupBox()
        Me.optLANTransmissionMode = New System.Windows.Forms.RadioButton()
        Me.optLANTransmissionNormal = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numGateway4 = New System.Windows.Forms.NumericUpDown()
        Me.numGateway3 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numGateway2 = New System.Windows.Forms.NumericUpDown()
        Me.numGateway1 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numSub4 = New System.Windows.Forms.NumericUpDown()
        Me.numSub3 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numSub2 = New System.Windows.Forms.NumericUpDown()
        Me.numSub1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpMRX804HD = New System.Windows.Forms.GroupBox()
        Me.numPortNo = New System.Windows.Forms.NumericUpDown()
        Me.lblEightConnection = New System.Windows.Forms.Label()
        Me.cmbHTTP = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numIp4 = New System.Windows.Forms.NumericUpDown()
        Me.numIp3 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numIp2 = New System.Windows.Forms.NumericUpDown()
        Me.numIp1 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFCancel2 = New System.Windows.Forms.Button()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.grdLANTransmission = New LorbeLio.TransmissionChannelDataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdTransmission = New LorbeLio.UserDatagridview()
        Me.OUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpRS.SuspendLayout()
        Me.grpTransmissionMode.SuspendLayout()
        Me.grpLAN.SuspendLayout()
        Me.grpAutoDisconnect.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLANTransmissionMode.SuspendLayout()
        CType(Me.numGateway4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGateway3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGateway2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGateway1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSub4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSub3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSub2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSub1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMRX804HD.SuspendLayout()
        CType(Me.numPortNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.grdLANTransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'grpRS
        '
        resources.ApplyResources(Me.grpRS, "grpRS")
        Me.grpRS.Controls.Add(Me.grdTransmission)
        Me.grpRS.Controls.Add(Me.LabelTransmissionCritical)
        Me.grpRS.Controls.Add(Me.grpTransmissionMode)
        Me.grpRS.Controls.Add(Me.Label14)
        Me.grpRS.Controls.Add(Me.Label9)
        Me.grpRS.Controls.Add(Me.Label10)
        Me.grpRS.Controls.Add(Me.Label7)
        Me.grpRS.Controls.Add(Me.Label8)
        Me.grpRS.Controls.Add(Me.Label6)
        Me.grpRS.Controls.Add(Me.cmbStopBit)
        Me.grpRS.Controls.Add(Me.cmbParity)
        Me.grpRS.Controls.Add(Me.cmbDataBit)
        Me.grpRS.Controls.Add(Me.Label34)
        Me.grpRS.Controls.Add(Me.cmbBps)
        Me.grpRS.Name = "grpRS"
        Me.grpRS.TabStop = False
        '
        'LabelTransmissionCritical
        '
        resources.ApplyResources(Me.LabelTransmissionCritical, "LabelTransmissionCritical")
        Me.LabelTransmissionCritical.Name = "LabelTransmissionCritical"
        '
        'grpTransmissionMode
        '
        resources.ApplyResources(Me.grpTransmissionMode, "grpTransmissionMode")
        Me.grpTransmissionMode.Controls.Add(Me.RadioTrandmissionMode)
        Me.grpTransmissionMode.Controls.Add(Me.RadioNormalMode)
        Me.grpTransmissionMode.Name = "grpTransmissionMode"
        Me.grpTransmissionMode.TabStop = False
        '
        'RadioTrandmissionMode
        '
        resources.ApplyResources(Me.RadioTrandmissionMode, "RadioTrandmissionMode")
        Me.RadioTrandmissionMode.Name = "RadioTrandmissionMode"
        Me.RadioTrandmissionMode.TabStop = True
        Me.RadioTrandmissionMode.UseVisualStyleBackColor = True
        '
        'RadioNormalMode
        '
        resources.ApplyResources(Me.RadioNormalMode, "RadioNormalMode")
        Me.RadioNormalMode.Name = "RadioNormalMode"
        Me.RadioNormalMode.TabStop = True
        Me.RadioNormalMode.UseVisualStyleBackColor = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Name = "Label14"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Name = "Label10"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Name = "Label8"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Name = "Label6"
        '
        'cmbStopBit
        '
        resources.ApplyResources(Me.cmbStopBit, "cmbStopBit")
        Me.cmbStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit.FormattingEnabled = True
        Me.cmbStopBit.Items.AddRange(New Object() {resources.GetString("cmbStopBit.Items"), resources.GetString("cmbStopBit.Items1")})
        Me.cmbStopBit.Name = "cmbStopBit"
        '
        'cmbParity
        '
        resources.ApplyResources(Me.cmbParity, "cmbParity")
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.Items.AddRange(New Object() {resources.GetString("cmbParity.Items"), resources.GetString("cmbParity.Items1"), resources.GetString("cmbParity.Items2")})
        Me.cmbParity.Name = "cmbParity"
        '
        'cmbDataBit
        '
        resources.ApplyResources(Me.cmbDataBit, "cmbDataBit")
        Me.cmbDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit.FormattingEnabled = True
        Me.cmbDataBit.Items.AddRange(New Object() {resources.GetString("cmbDataBit.Items"), resources.GetString("cmbDataBit.Items1")})
        Me.cmbDataBit.Name = "cmbDataBit"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label34.Name = "Label34"
        '
        'cmbBps
        '
        resources.ApplyResources(Me.cmbBps, "cmbBps")
        Me.cmbBps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps.FormattingEnabled = True
        Me.cmbBps.Items.AddRange(New Object() {resources.GetString("cmbBps.Items"), resources.GetString("cmbBps.Items1"), resources.GetString("cmbBps.Items2"), resources.GetString("cmbBps.Items3"), resources.GetString("cmbBps.Items4")})
        Me.cmbBps.Name = "cmbBps"
        '
        'grpLAN
        '
        resources.ApplyResources(Me.grpLAN, "grpLAN")
        Me.grpLAN.Controls.Add(Me.grpAutoDisconnect)
        Me.grpLAN.Controls.Add(Me.grdLANTransmission)
        Me.grpLAN.Controls.Add(Me.lblLANTransmissionCritical)
        Me.grpLAN.Controls.Add(Me.grpLANTransmissionMode)
        Me.grpLAN.Controls.Add(Me.Label15)
        Me.grpLAN.Controls.Add(Me.numGateway4)
        Me.grpLAN.Controls.Add(Me.numGateway3)
        Me.grpLAN.Controls.Add(Me.Label16)
        Me.grpLAN.Controls.Add(Me.numGateway2)
        Me.grpLAN.Controls.Add(Me.numGateway1)
        Me.grpLAN.Controls.Add(Me.Label17)
        Me.grpLAN.Controls.Add(Me.Label18)
        Me.grpLAN.Controls.Add(Me.Label3)
        Me.grpLAN.Controls.Add(Me.numSub4)
        Me.grpLAN.Controls.Add(Me.numSub3)
        Me.grpLAN.Controls.Add(Me.Label4)
        Me.grpLAN.Controls.Add(Me.numSub2)
        Me.grpLAN.Controls.Add(Me.numSub1)
        Me.grpLAN.Controls.Add(Me.Label5)
        Me.grpLAN.Controls.Add(Me.Label2)
        Me.grpLAN.Controls.Add(Me.grpMRX804HD)
        Me.grpLAN.Controls.Add(Me.numIp4)
        Me.grpLAN.Controls.Add(Me.numIp3)
        Me.grpLAN.Controls.Add(Me.Label1)
        Me.grpLAN.Controls.Add(Me.Label12)
        Me.grpLAN.Controls.Add(Me.numIp2)
        Me.grpLAN.Controls.Add(Me.numIp1)
        Me.grpLAN.Controls.Add(Me.Label11)
        Me.grpLAN.Controls.Add(Me.Label13)
        Me.grpLAN.Name = "grpLAN"
        Me.grpLAN.TabStop = False
        '
        'grpAutoDisconnect
        '
        resources.ApplyResources(Me.grpAutoDisconnect, "grpAutoDisconnect")
        Me.grpAutoDisconnect.Controls.Add(Me.optOff)
        Me.grpAutoDisconnect.Controls.Add(Me.optOn)
        Me.grpAutoDisconnect.Controls.Add(Me.Label102)
        Me.grpAutoDisconnect.Controls.Add(Me.numCount)
        Me.grpAutoDisconnect.Name = "grpAutoDisconnect"
        Me.grpAutoDisconnect.TabStop = False
        '
        'optOff
        '
        resources.ApplyResources(Me.optOff, "optOff")
        Me.optOff.Checked = True
        Me.optOff.Name = "optOff"
        Me.optOff.TabStop = True
        Me.optOff.UseVisualStyleBackColor = True
        '
        'optOn
        '
        resources.ApplyResources(Me.optOn, "optOn")
        Me.optOn.Name = "optOn"
        Me.optOn.TabStop = True
        Me.optOn.UseVisualStyleBackColor = True
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'numCount
        '
        resources.ApplyResources(Me.numCount, "numCount")
        Me.numCount.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.numCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCount.Name = "numCount"
        Me.numCount.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblLANTransmissionCritical
        '
        resources.ApplyResources(Me.lblLANTransmissionCritical, "lblLANTransmissionCritical")
        Me.lblLANTransmissionCritical.Name = "lblLANTransmissionCritical"
        '
        'grpLANTransmissionMode
        '
        resources.ApplyResources(Me.grpLANTransmissionMode, "grpLANTransmissionMode")
        Me.grpLANTransmissionMode.Controls.Add(Me.optLANTransmissionMode)
        Me.grpLANTransmissionMode.Controls.Add(Me.optLANTransmissionNormal)
        Me.grpLANTransmissionMode.Name = "grpLANTransmissionMode"
        Me.grpLANTransmissionMode.TabStop = False
        '
        'optLANTransmissionMode
        '
        resources.ApplyResources(Me.optLANTransmissionMode, "optLANTransmissionMode")
        Me.optLANTransmissionMode.Name = "optLANTransmissionMode"
        Me.optLANTransmissionMode.TabStop = True
        Me.optLANTransmissionMode.UseVisualStyleBackColor = True
        '
        'optLANTransmissionNormal
        '
        resources.ApplyResources(Me.optLANTransmissionNormal, "optLANTransmissionNormal")
        Me.optLANTransmissionNormal.Name = "optLANTransmissionNormal"
        Me.optLANTransmissionNormal.TabStop = True
        Me.optLANTransmissionNormal.UseVisualStyleBackColor = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'numGateway4
        '
        resources.ApplyResources(Me.numGateway4, "numGateway4")
        Me.numGateway4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGateway4.Name = "numGateway4"
        Me.numGateway4.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'numGateway3
        '
        resources.ApplyResources(Me.numGateway3, "numGateway3")
        Me.numGateway3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGateway3.Name = "numGateway3"
        Me.numGateway3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'numGateway2
        '
        resources.ApplyResources(Me.numGateway2, "numGateway2")
        Me.numGateway2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGateway2.Name = "numGateway2"
        Me.numGateway2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'numGateway1
        '
        resources.ApplyResources(Me.numGateway1, "numGateway1")
        Me.numGateway1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGateway1.Name = "numGateway1"
        Me.numGateway1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'numSub4
        '
        resources.ApplyResources(Me.numSub4, "numSub4")
        Me.numSub4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numSub4.Name = "numSub4"
        Me.numSub4.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'numSub3
        '
        resources.ApplyResources(Me.numSub3, "numSub3")
        Me.numSub3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numSub3.Name = "numSub3"
        Me.numSub3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'numSub2
        '
        resources.ApplyResources(Me.numSub2, "numSub2")
        Me.numSub2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numSub2.Name = "numSub2"
        Me.numSub2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'numSub1
        '
        resources.ApplyResources(Me.numSub1, "numSub1")
        Me.numSub1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numSub1.Name = "numSub1"
        Me.numSub1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'grpMRX804HD
        '
        resources.ApplyResources(Me.grpMRX804HD, "grpMRX804HD")
        Me.grpMRX804HD.Controls.Add(Me.numPortNo)
        Me.grpMRX804HD.Controls.Add(Me.lblEightConnection)
        Me.grpMRX804HD.Controls.Add(Me.cmbHTTP)
        Me.grpMRX804HD.Controls.Add(Me.Label22)
        Me.grpMRX804HD.Name = "grpMRX804HD"
        Me.grpMRX804HD.TabStop = False
        '
        'numPortNo
        '
        resources.ApplyResources(Me.numPortNo, "numPortNo")
        Me.numPortNo.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.numPortNo.Minimum = New Decimal(New Integer() {1100, 0, 0, 0})
        Me.numPortNo.Name = "numPortNo"
        Me.numPortNo.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'lblEightConnection
        '
        resources.ApplyResources(Me.lblEightConnection, "lblEightConnection")
        Me.lblEightConnection.Name = "lblEightConnection"
        '
        'cmbHTTP
        '
        resources.ApplyResources(Me.cmbHTTP, "cmbHTTP")
        Me.cmbHTTP.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cmbHTTP.AutoCompleteCustomSource"), resources.GetString("cmbHTTP.AutoCompleteCustomSource1"), resources.GetString("cmbHTTP.AutoCompleteCustomSource2"), resources.GetString("cmbHTTP.AutoCompleteCustomSource3")})
        Me.cmbHTTP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHTTP.FormattingEnabled = True
        Me.cmbHTTP.Items.AddRange(New Object() {resources.GetString("cmbHTTP.Items"), resources.GetString("cmbHTTP.Items1")})
        Me.cmbHTTP.Name = "cmbHTTP"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'numIp4
        '
        resources.ApplyResources(Me.numIp4, "numIp4")
        Me.numIp4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIp4.Name = "numIp4"
        Me.numIp4.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'numIp3
        '
        resources.ApplyResources(Me.numIp3, "numIp3")
        Me.numIp3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIp3.Name = "numIp3"
        Me.numIp3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numIp2
        '
        resources.ApplyResources(Me.numIp2, "numIp2")
        Me.numIp2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIp2.Name = "numIp2"
        Me.numIp2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'numIp1
        '
        resources.ApplyResources(Me.numIp1, "numIp1")
        Me.numIp1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIp1.Name = "numIp1"
        Me.numIp1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabStop = True
        '
        'btnFCancel2
        '
        resources.ApplyResources(Me.btnFCancel2, "btnFCancel2")
        Me.btnFCancel2.Name = "btnFCancel2"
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
        'grdLANTransmission
        '
        resources.ApplyResources(Me.grdLANTransmission, "grdLANTransmission")
        Me.grdLANTransmission.AllowUserToAddRows = False
        Me.grdLANTransmission.AllowUserToDeleteRows = False
        Me.grdLANTransmission.AllowUserToResizeColumns = False
        Me.grdLANTransmission.AllowUserToResizeRows = False
        Me.grdLANTransmission.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLANTransmission.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.grdLANTransmission.Name = "grdLANTransmission"
        Me.grdLANTransmission.RowHeadersVisible = False
        Me.grdLANTransmission.RowTemplate.Height = 21
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grdTransmission
        '
        resources.ApplyResources(Me.grdTransmission, "grdTransmission")
        Me.grdTransmission.AllowUserToAddRows = False
        Me.grdTransmission.AllowUserToDeleteRows = False
        Me.grdTransmission.AllowUserToResizeColumns = False
        Me.grdTransmission.AllowUserToResizeRows = False
        Me.grdTransmission.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransmission.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OUT})
        Me.grdTransmission.Name = "grdTransmission"
        Me.grdTransmission.RowHeadersVisible = False
        Me.grdTransmission.RowTemplate.Height = 21
        '
        'OUT
        '
        resources.ApplyResources(Me.OUT, "OUT")
        Me.OUT.Name = "OUT"
        Me.OUT.ReadOnly = True
        Me.OUT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OUT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmIP
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpLAN)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.grpRS)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIP"
        Me.ShowInTaskbar = False
        Me.grpRS.ResumeLayout(False)
        Me.grpRS.PerformLayout()
        Me.grpTransmissionMode.ResumeLayout(False)
        Me.grpTransmissionMode.PerformLayout()
        Me.grpLAN.ResumeLayout(False)
        Me.grpLAN.PerformLayout()
        Me.grpAutoDisconnect.ResumeLayout(False)
        Me.grpAutoDisconnect.PerformLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLANTransmissionMode.ResumeLayout(False)
        Me.grpLANTransmissionMode.PerformLayout()
        CType(Me.numGateway4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGateway3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGateway2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGateway1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSub4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSub3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSub2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSub1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMRX804HD.ResumeLayout(False)
        CType(Me.numPortNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.grdLANTransmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTransmission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpRS As System.Windows.Forms.GroupBox
    Friend WithEvents grpLAN As System.Windows.Forms.GroupBox
    Friend WithEvents grpMRX804HD As System.Windows.Forms.GroupBox
    Friend WithEvents lblEightConnection As System.Windows.Forms.Label
    Friend WithEvents cmbHTTP As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDataBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbBps As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numSub4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSub3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numSub2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSub1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numIp4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numIp3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numIp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numIp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numPortNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnFCancel2 As System.Windows.Forms.Button
    Friend WithEvents grpTransmissionMode As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTransmissionCritical As System.Windows.Forms.Label
    Friend WithEvents grdTransmission As LorbeLio.UserDatagridview
    Friend WithEvents OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioNormalMode As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTrandmissionMode As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents numGateway4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numGateway3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numGateway2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numGateway1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblLANTransmissionCritical As System.Windows.Forms.Label
    Friend WithEvents grpLANTransmissionMode As System.Windows.Forms.GroupBox
    Friend WithEvents optLANTransmissionMode As System.Windows.Forms.RadioButton
    Friend WithEvents optLANTransmissionNormal As System.Windows.Forms.RadioButton
    Friend WithEvents grdLANTransmission As LorbeLio.TransmissionChannelDataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpAutoDisconnect As System.Windows.Forms.GroupBox
    Friend WithEvents optOff As System.Windows.Forms.RadioButton
    Friend WithEvents optOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents numCount As System.Windows.Forms.NumericUpDown
End Class

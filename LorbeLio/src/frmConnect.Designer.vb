<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConnect))
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optTCP = New System.Windows.Forms.RadioButton()
        Me.optRS232C = New System.Windows.Forms.RadioButton()
        Me.cmbCom = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblPort1 = New System.Windows.Forms.Label()
        Me.cmbStopBit = New System.Windows.Forms.ComboBox()
        Me.cmbParity = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbBps = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.pnlTCP = New System.Windows.Forms.Panel()
        Me.txPortNo = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txIp4 = New System.Windows.Forms.NumericUpDown()
        Me.txIp3 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txIp2 = New System.Windows.Forms.NumericUpDown()
        Me.txIp1 = New System.Windows.Forms.NumericUpDown()
        Me.pnlRS232C = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlTCP.SuspendLayout()
        CType(Me.txPortNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txIp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRS232C.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'optTCP
        '
        Me.optTCP.AccessibleDescription = Nothing
        Me.optTCP.AccessibleName = Nothing
        resources.ApplyResources(Me.optTCP, "optTCP")
        Me.optTCP.BackgroundImage = Nothing
        Me.optTCP.Name = "optTCP"
        Me.optTCP.TabStop = True
        Me.optTCP.UseVisualStyleBackColor = True
        '
        'optRS232C
        '
        Me.optRS232C.AccessibleDescription = Nothing
        Me.optRS232C.AccessibleName = Nothing
        resources.ApplyResources(Me.optRS232C, "optRS232C")
        Me.optRS232C.BackgroundImage = Nothing
        Me.optRS232C.Name = "optRS232C"
        Me.optRS232C.TabStop = True
        Me.optRS232C.UseVisualStyleBackColor = True
        '
        'cmbCom
        '
        Me.cmbCom.AccessibleDescription = Nothing
        Me.cmbCom.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbCom, "cmbCom")
        Me.cmbCom.BackgroundImage = Nothing
        Me.cmbCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCom.FormattingEnabled = True
        Me.cmbCom.Items.AddRange(New Object() {resources.GetString("cmbCom.Items"), resources.GetString("cmbCom.Items1"), resources.GetString("cmbCom.Items2"), resources.GetString("cmbCom.Items3"), resources.GetString("cmbCom.Items4"), resources.GetString("cmbCom.Items5"), resources.GetString("cmbCom.Items6"), resources.GetString("cmbCom.Items7"), resources.GetString("cmbCom.Items8"), resources.GetString("cmbCom.Items9"), resources.GetString("cmbCom.Items10"), resources.GetString("cmbCom.Items11"), resources.GetString("cmbCom.Items12"), resources.GetString("cmbCom.Items13"), resources.GetString("cmbCom.Items14"), resources.GetString("cmbCom.Items15"), resources.GetString("cmbCom.Items16"), resources.GetString("cmbCom.Items17"), resources.GetString("cmbCom.Items18"), resources.GetString("cmbCom.Items19")})
        Me.cmbCom.Name = "cmbCom"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'lblPort1
        '
        Me.lblPort1.AccessibleDescription = Nothing
        Me.lblPort1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPort1, "lblPort1")
        Me.lblPort1.Name = "lblPort1"
        '
        'cmbStopBit
        '
        Me.cmbStopBit.AccessibleDescription = Nothing
        Me.cmbStopBit.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbStopBit, "cmbStopBit")
        Me.cmbStopBit.BackgroundImage = Nothing
        Me.cmbStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit.Font = Nothing
        Me.cmbStopBit.FormattingEnabled = True
        Me.cmbStopBit.Items.AddRange(New Object() {resources.GetString("cmbStopBit.Items"), resources.GetString("cmbStopBit.Items1")})
        Me.cmbStopBit.Name = "cmbStopBit"
        '
        'cmbParity
        '
        Me.cmbParity.AccessibleDescription = Nothing
        Me.cmbParity.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbParity, "cmbParity")
        Me.cmbParity.BackgroundImage = Nothing
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.Font = Nothing
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.Items.AddRange(New Object() {resources.GetString("cmbParity.Items"), resources.GetString("cmbParity.Items1"), resources.GetString("cmbParity.Items2")})
        Me.cmbParity.Name = "cmbParity"
        '
        'cmbDataBit
        '
        Me.cmbDataBit.AccessibleDescription = Nothing
        Me.cmbDataBit.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbDataBit, "cmbDataBit")
        Me.cmbDataBit.BackgroundImage = Nothing
        Me.cmbDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit.Font = Nothing
        Me.cmbDataBit.FormattingEnabled = True
        Me.cmbDataBit.Items.AddRange(New Object() {resources.GetString("cmbDataBit.Items"), resources.GetString("cmbDataBit.Items1")})
        Me.cmbDataBit.Name = "cmbDataBit"
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Font = Nothing
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Name = "Label34"
        '
        'cmbBps
        '
        Me.cmbBps.AccessibleDescription = Nothing
        Me.cmbBps.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbBps, "cmbBps")
        Me.cmbBps.BackgroundImage = Nothing
        Me.cmbBps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps.Font = Nothing
        Me.cmbBps.FormattingEnabled = True
        Me.cmbBps.Items.AddRange(New Object() {resources.GetString("cmbBps.Items"), resources.GetString("cmbBps.Items1"), resources.GetString("cmbBps.Items2"), resources.GetString("cmbBps.Items3")})
        Me.cmbBps.Name = "cmbBps"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleDescription = Nothing
        Me.Cancel_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.BackgroundImage = Nothing
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = Nothing
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'pnlTCP
        '
        Me.pnlTCP.AccessibleDescription = Nothing
        Me.pnlTCP.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlTCP, "pnlTCP")
        Me.pnlTCP.BackgroundImage = Nothing
        Me.pnlTCP.Controls.Add(Me.txPortNo)
        Me.pnlTCP.Controls.Add(Me.Label2)
        Me.pnlTCP.Controls.Add(Me.txIp4)
        Me.pnlTCP.Controls.Add(Me.txIp3)
        Me.pnlTCP.Controls.Add(Me.Label1)
        Me.pnlTCP.Controls.Add(Me.txIp2)
        Me.pnlTCP.Controls.Add(Me.txIp1)
        Me.pnlTCP.Controls.Add(Me.lblPort1)
        Me.pnlTCP.Controls.Add(Me.Label12)
        Me.pnlTCP.Controls.Add(Me.Label11)
        Me.pnlTCP.Font = Nothing
        Me.pnlTCP.Name = "pnlTCP"
        '
        'txPortNo
        '
        Me.txPortNo.AccessibleDescription = Nothing
        Me.txPortNo.AccessibleName = Nothing
        resources.ApplyResources(Me.txPortNo, "txPortNo")
        Me.txPortNo.Font = Nothing
        Me.txPortNo.Maximum = New Decimal(New Integer() {6999, 0, 0, 0})
        Me.txPortNo.Minimum = New Decimal(New Integer() {1100, 0, 0, 0})
        Me.txPortNo.Name = "txPortNo"
        Me.txPortNo.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txIp4
        '
        Me.txIp4.AccessibleDescription = Nothing
        Me.txIp4.AccessibleName = Nothing
        resources.ApplyResources(Me.txIp4, "txIp4")
        Me.txIp4.Font = Nothing
        Me.txIp4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp4.Name = "txIp4"
        Me.txIp4.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'txIp3
        '
        Me.txIp3.AccessibleDescription = Nothing
        Me.txIp3.AccessibleName = Nothing
        resources.ApplyResources(Me.txIp3, "txIp3")
        Me.txIp3.Font = Nothing
        Me.txIp3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp3.Name = "txIp3"
        Me.txIp3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txIp2
        '
        Me.txIp2.AccessibleDescription = Nothing
        Me.txIp2.AccessibleName = Nothing
        resources.ApplyResources(Me.txIp2, "txIp2")
        Me.txIp2.Font = Nothing
        Me.txIp2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp2.Name = "txIp2"
        Me.txIp2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'txIp1
        '
        Me.txIp1.AccessibleDescription = Nothing
        Me.txIp1.AccessibleName = Nothing
        resources.ApplyResources(Me.txIp1, "txIp1")
        Me.txIp1.Font = Nothing
        Me.txIp1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txIp1.Name = "txIp1"
        Me.txIp1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'pnlRS232C
        '
        Me.pnlRS232C.AccessibleDescription = Nothing
        Me.pnlRS232C.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlRS232C, "pnlRS232C")
        Me.pnlRS232C.BackgroundImage = Nothing
        Me.pnlRS232C.Controls.Add(Me.Label8)
        Me.pnlRS232C.Controls.Add(Me.Label7)
        Me.pnlRS232C.Controls.Add(Me.Label6)
        Me.pnlRS232C.Controls.Add(Me.Label5)
        Me.pnlRS232C.Controls.Add(Me.Label4)
        Me.pnlRS232C.Controls.Add(Me.Label3)
        Me.pnlRS232C.Controls.Add(Me.Label34)
        Me.pnlRS232C.Controls.Add(Me.cmbStopBit)
        Me.pnlRS232C.Controls.Add(Me.cmbParity)
        Me.pnlRS232C.Controls.Add(Me.cmbDataBit)
        Me.pnlRS232C.Controls.Add(Me.cmbBps)
        Me.pnlRS232C.Controls.Add(Me.cmbCom)
        Me.pnlRS232C.Controls.Add(Me.Label14)
        Me.pnlRS232C.Font = Nothing
        Me.pnlRS232C.Name = "pnlRS232C"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'frmConnect
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.pnlRS232C)
        Me.Controls.Add(Me.pnlTCP)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.optTCP)
        Me.Controls.Add(Me.optRS232C)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConnect"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlTCP.ResumeLayout(False)
        Me.pnlTCP.PerformLayout()
        CType(Me.txPortNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txIp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRS232C.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents optTCP As System.Windows.Forms.RadioButton
    Friend WithEvents optRS232C As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblPort1 As System.Windows.Forms.Label
    Friend WithEvents cmbStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDataBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbBps As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents pnlTCP As System.Windows.Forms.Panel
    Friend WithEvents pnlRS232C As System.Windows.Forms.Panel
    Friend WithEvents txPortNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txIp4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txIp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLEDView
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLEDView))
        Me.pnlLED = New System.Windows.Forms.Panel()
        Me.grdLed = New System.Windows.Forms.DataGridView()
        Me.pnlSwitchingMode = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblOut35 = New System.Windows.Forms.Label()
        Me.lblOut40 = New System.Windows.Forms.Label()
        Me.lblOut60 = New System.Windows.Forms.Label()
        Me.lblOut45 = New System.Windows.Forms.Label()
        Me.lblOut50 = New System.Windows.Forms.Label()
        Me.lblOut55 = New System.Windows.Forms.Label()
        Me.lblIN40 = New System.Windows.Forms.Label()
        Me.lblIN60 = New System.Windows.Forms.Label()
        Me.lblIN55 = New System.Windows.Forms.Label()
        Me.lblIN45 = New System.Windows.Forms.Label()
        Me.lblIN35 = New System.Windows.Forms.Label()
        Me.lblIN50 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblIN5 = New System.Windows.Forms.Label()
        Me.lblOut5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOut25 = New System.Windows.Forms.Label()
        Me.lblIN25 = New System.Windows.Forms.Label()
        Me.lblIN20 = New System.Windows.Forms.Label()
        Me.lblIN10 = New System.Windows.Forms.Label()
        Me.lblOut10 = New System.Windows.Forms.Label()
        Me.lblIN30 = New System.Windows.Forms.Label()
        Me.lblOut30 = New System.Windows.Forms.Label()
        Me.lblIN1 = New System.Windows.Forms.Label()
        Me.lblOut15 = New System.Windows.Forms.Label()
        Me.lblIN15 = New System.Windows.Forms.Label()
        Me.lblOut20 = New System.Windows.Forms.Label()
        Me.Input = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlLED.SuspendLayout()
        CType(Me.grdLed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSwitchingMode.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLED
        '
        Me.pnlLED.Controls.Add(Me.grdLed)
        Me.pnlLED.Controls.Add(Me.pnlSwitchingMode)
        Me.pnlLED.Controls.Add(Me.lblOut35)
        Me.pnlLED.Controls.Add(Me.lblOut40)
        Me.pnlLED.Controls.Add(Me.lblOut60)
        Me.pnlLED.Controls.Add(Me.lblOut45)
        Me.pnlLED.Controls.Add(Me.lblOut50)
        Me.pnlLED.Controls.Add(Me.lblOut55)
        Me.pnlLED.Controls.Add(Me.lblIN40)
        Me.pnlLED.Controls.Add(Me.lblIN60)
        Me.pnlLED.Controls.Add(Me.lblIN55)
        Me.pnlLED.Controls.Add(Me.lblIN45)
        Me.pnlLED.Controls.Add(Me.lblIN35)
        Me.pnlLED.Controls.Add(Me.lblIN50)
        Me.pnlLED.Controls.Add(Me.lblOut1)
        Me.pnlLED.Controls.Add(Me.lblIN5)
        Me.pnlLED.Controls.Add(Me.lblOut5)
        Me.pnlLED.Controls.Add(Me.Label2)
        Me.pnlLED.Controls.Add(Me.lblOut25)
        Me.pnlLED.Controls.Add(Me.lblIN25)
        Me.pnlLED.Controls.Add(Me.lblIN20)
        Me.pnlLED.Controls.Add(Me.lblIN10)
        Me.pnlLED.Controls.Add(Me.lblOut10)
        Me.pnlLED.Controls.Add(Me.lblIN30)
        Me.pnlLED.Controls.Add(Me.lblOut30)
        Me.pnlLED.Controls.Add(Me.lblIN1)
        Me.pnlLED.Controls.Add(Me.lblOut15)
        Me.pnlLED.Controls.Add(Me.lblIN15)
        Me.pnlLED.Controls.Add(Me.lblOut20)
        Me.pnlLED.Controls.Add(Me.Input)
        resources.ApplyResources(Me.pnlLED, "pnlLED")
        Me.pnlLED.Name = "pnlLED"
        '
        'grdLed
        '
        Me.grdLed.AllowUserToAddRows = False
        Me.grdLed.AllowUserToDeleteRows = False
        Me.grdLed.AllowUserToResizeColumns = False
        Me.grdLed.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLed.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLed.ColumnHeadersVisible = False
        Me.grdLed.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdLed.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.grdLed, "grdLed")
        Me.grdLed.MultiSelect = False
        Me.grdLed.Name = "grdLed"
        Me.grdLed.RowHeadersVisible = False
        Me.grdLed.RowTemplate.Height = 21
        Me.grdLed.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'pnlSwitchingMode
        '
        resources.ApplyResources(Me.pnlSwitchingMode, "pnlSwitchingMode")
        Me.pnlSwitchingMode.Controls.Add(Me.Label7)
        Me.pnlSwitchingMode.Controls.Add(Me.Label8)
        Me.pnlSwitchingMode.Controls.Add(Me.Label10)
        Me.pnlSwitchingMode.Controls.Add(Me.Label9)
        Me.pnlSwitchingMode.Controls.Add(Me.Label12)
        Me.pnlSwitchingMode.Controls.Add(Me.Label11)
        Me.pnlSwitchingMode.Name = "pnlSwitchingMode"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        Me.Label7.UseMnemonic = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Name = "Label8"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.GreenYellow
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        Me.Label10.UseMnemonic = False
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Name = "Label9"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        Me.Label12.UseMnemonic = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Name = "Label11"
        '
        'lblOut35
        '
        Me.lblOut35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut35, "lblOut35")
        Me.lblOut35.Name = "lblOut35"
        '
        'lblOut40
        '
        Me.lblOut40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut40, "lblOut40")
        Me.lblOut40.Name = "lblOut40"
        '
        'lblOut60
        '
        Me.lblOut60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut60, "lblOut60")
        Me.lblOut60.Name = "lblOut60"
        '
        'lblOut45
        '
        Me.lblOut45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut45, "lblOut45")
        Me.lblOut45.Name = "lblOut45"
        '
        'lblOut50
        '
        Me.lblOut50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut50, "lblOut50")
        Me.lblOut50.Name = "lblOut50"
        '
        'lblOut55
        '
        Me.lblOut55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblOut55, "lblOut55")
        Me.lblOut55.Name = "lblOut55"
        '
        'lblIN40
        '
        resources.ApplyResources(Me.lblIN40, "lblIN40")
        Me.lblIN40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN40.Name = "lblIN40"
        '
        'lblIN60
        '
        resources.ApplyResources(Me.lblIN60, "lblIN60")
        Me.lblIN60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN60.Name = "lblIN60"
        '
        'lblIN55
        '
        resources.ApplyResources(Me.lblIN55, "lblIN55")
        Me.lblIN55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN55.Name = "lblIN55"
        '
        'lblIN45
        '
        resources.ApplyResources(Me.lblIN45, "lblIN45")
        Me.lblIN45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN45.Name = "lblIN45"
        '
        'lblIN35
        '
        resources.ApplyResources(Me.lblIN35, "lblIN35")
        Me.lblIN35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN35.Name = "lblIN35"
        '
        'lblIN50
        '
        resources.ApplyResources(Me.lblIN50, "lblIN50")
        Me.lblIN50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN50.Name = "lblIN50"
        '
        'lblOut1
        '
        resources.ApplyResources(Me.lblOut1, "lblOut1")
        Me.lblOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut1.Name = "lblOut1"
        '
        'lblIN5
        '
        resources.ApplyResources(Me.lblIN5, "lblIN5")
        Me.lblIN5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN5.Name = "lblIN5"
        '
        'lblOut5
        '
        resources.ApplyResources(Me.lblOut5, "lblOut5")
        Me.lblOut5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut5.Name = "lblOut5"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Name = "Label2"
        '
        'lblOut25
        '
        resources.ApplyResources(Me.lblOut25, "lblOut25")
        Me.lblOut25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut25.Name = "lblOut25"
        '
        'lblIN25
        '
        resources.ApplyResources(Me.lblIN25, "lblIN25")
        Me.lblIN25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN25.Name = "lblIN25"
        '
        'lblIN20
        '
        resources.ApplyResources(Me.lblIN20, "lblIN20")
        Me.lblIN20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN20.Name = "lblIN20"
        '
        'lblIN10
        '
        resources.ApplyResources(Me.lblIN10, "lblIN10")
        Me.lblIN10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN10.Name = "lblIN10"
        '
        'lblOut10
        '
        resources.ApplyResources(Me.lblOut10, "lblOut10")
        Me.lblOut10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut10.Name = "lblOut10"
        '
        'lblIN30
        '
        resources.ApplyResources(Me.lblIN30, "lblIN30")
        Me.lblIN30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN30.Name = "lblIN30"
        '
        'lblOut30
        '
        resources.ApplyResources(Me.lblOut30, "lblOut30")
        Me.lblOut30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut30.Name = "lblOut30"
        '
        'lblIN1
        '
        resources.ApplyResources(Me.lblIN1, "lblIN1")
        Me.lblIN1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN1.Name = "lblIN1"
        '
        'lblOut15
        '
        resources.ApplyResources(Me.lblOut15, "lblOut15")
        Me.lblOut15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut15.Name = "lblOut15"
        '
        'lblIN15
        '
        resources.ApplyResources(Me.lblIN15, "lblIN15")
        Me.lblIN15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN15.Name = "lblIN15"
        '
        'lblOut20
        '
        resources.ApplyResources(Me.lblOut20, "lblOut20")
        Me.lblOut20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut20.Name = "lblOut20"
        '
        'Input
        '
        resources.ApplyResources(Me.Input, "Input")
        Me.Input.ForeColor = System.Drawing.Color.DimGray
        Me.Input.Name = "Input"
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
        Me.OK_Button.TabStop = False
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
        'frmLEDView
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnlLED)
        Me.Name = "frmLEDView"
        Me.pnlLED.ResumeLayout(False)
        CType(Me.grdLed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSwitchingMode.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLED As Panel
    Friend WithEvents lblOut35 As Label
    Friend WithEvents lblOut40 As Label
    Friend WithEvents lblOut60 As Label
    Friend WithEvents lblOut45 As Label
    Friend WithEvents lblOut50 As Label
    Friend WithEvents lblOut55 As Label
    Friend WithEvents lblIN40 As Label
    Friend WithEvents lblIN60 As Label
    Friend WithEvents lblIN55 As Label
    Friend WithEvents lblIN45 As Label
    Friend WithEvents lblIN35 As Label
    Friend WithEvents lblIN50 As Label
    Friend WithEvents lblOut1 As Label
    Friend WithEvents pnlSwitchingMode As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblIN5 As Label
    Friend WithEvents lblOut5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblOut25 As Label
    Friend WithEvents lblIN25 As Label
    Friend WithEvents lblIN20 As Label
    Friend WithEvents lblIN10 As Label
    Friend WithEvents lblOut10 As Label
    Friend WithEvents lblIN30 As Label
    Friend WithEvents lblOut30 As Label
    Friend WithEvents lblIN1 As Label
    Friend WithEvents lblOut15 As Label
    Friend WithEvents lblIN15 As Label
    Friend WithEvents lblOut20 As Label
    Friend WithEvents Input As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents grdLed As DataGridView
End Class

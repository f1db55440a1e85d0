<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresetMemoryEdit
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresetMemoryEdit))
		Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
		Me.btnFOK = New System.Windows.Forms.Button()
		Me.btnApply = New System.Windows.Forms.Button()
		Me.btnFCancel = New System.Windows.Forms.Button()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.Label19 = New System.Windows.Forms.Label()
		Me.chkCheck = New System.Windows.Forms.CheckBox()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.txCh1Down = New System.Windows.Forms.TextBox()
		Me.txCh1Up = New System.Windows.Forms.TextBox()
		Me.pnlName = New System.Windows.Forms.Panel()
		Me.grpAll = New System.Windows.Forms.GroupBox()
		Me.grpSwitchingMode = New System.Windows.Forms.GroupBox()
		Me.btnAudio = New System.Windows.Forms.Button()
		Me.btnVideo = New System.Windows.Forms.Button()
		Me.btnVA = New System.Windows.Forms.Button()
		Me.lblSwitchingMode = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.lblOUT = New System.Windows.Forms.Label()
		Me.lblIN = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.btnSend1 = New System.Windows.Forms.Button()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.numOUT1 = New System.Windows.Forms.NumericUpDown()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.numIN1 = New System.Windows.Forms.NumericUpDown()
		Me.lblCrossPointEx = New System.Windows.Forms.Label()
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
		Me.TableLayoutPanel2.SuspendLayout()
		Me.pnlName.SuspendLayout()
		Me.grpAll.SuspendLayout()
		Me.grpSwitchingMode.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.numIN1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		'Label19
		'
		resources.ApplyResources(Me.Label19, "Label19")
		Me.Label19.Name = "Label19"
		'
		'chkCheck
		'
		resources.ApplyResources(Me.chkCheck, "chkCheck")
		Me.chkCheck.Name = "chkCheck"
		Me.chkCheck.UseVisualStyleBackColor = True
		'
		'Label21
		'
		resources.ApplyResources(Me.Label21, "Label21")
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
		Me.Label21.Name = "Label21"
		'
		'txCh1Down
		'
		resources.ApplyResources(Me.txCh1Down, "txCh1Down")
		Me.txCh1Down.Name = "txCh1Down"
		'
		'txCh1Up
		'
		resources.ApplyResources(Me.txCh1Up, "txCh1Up")
		Me.txCh1Up.Name = "txCh1Up"
		'
		'pnlName
		'
		resources.ApplyResources(Me.pnlName, "pnlName")
		Me.pnlName.Controls.Add(Me.Label19)
		Me.pnlName.Controls.Add(Me.chkCheck)
		Me.pnlName.Controls.Add(Me.Label21)
		Me.pnlName.Controls.Add(Me.txCh1Down)
		Me.pnlName.Controls.Add(Me.txCh1Up)
		Me.pnlName.Name = "pnlName"
		'
		'grpAll
		'
		resources.ApplyResources(Me.grpAll, "grpAll")
		Me.grpAll.Controls.Add(Me.pnlName)
		Me.grpAll.Controls.Add(Me.grpSwitchingMode)
		Me.grpAll.Controls.Add(Me.GroupBox1)
		Me.grpAll.Name = "grpAll"
		Me.grpAll.TabStop = False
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
		'lblSwitchingMode
		'
		resources.ApplyResources(Me.lblSwitchingMode, "lblSwitchingMode")
		Me.lblSwitchingMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.lblSwitchingMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblSwitchingMode.ForeColor = System.Drawing.Color.Black
		Me.lblSwitchingMode.Name = "lblSwitchingMode"
		Me.lblSwitchingMode.UseMnemonic = False
		'
		'GroupBox1
		'
		resources.ApplyResources(Me.GroupBox1, "GroupBox1")
		Me.GroupBox1.Controls.Add(Me.lblOUT)
		Me.GroupBox1.Controls.Add(Me.lblIN)
		Me.GroupBox1.Controls.Add(Me.Label18)
		Me.GroupBox1.Controls.Add(Me.Label17)
		Me.GroupBox1.Controls.Add(Me.btnSend1)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.numOUT1)
		Me.GroupBox1.Controls.Add(Me.Label20)
		Me.GroupBox1.Controls.Add(Me.numIN1)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.TabStop = False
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
		'Label4
		'
		resources.ApplyResources(Me.Label4, "Label4")
		Me.Label4.Name = "Label4"
		'
		'numOUT1
		'
		resources.ApplyResources(Me.numOUT1, "numOUT1")
		Me.numOUT1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
		Me.numOUT1.Name = "numOUT1"
		Me.numOUT1.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label20
		'
		resources.ApplyResources(Me.Label20, "Label20")
		Me.Label20.Name = "Label20"
		'
		'numIN1
		'
		resources.ApplyResources(Me.numIN1, "numIN1")
		Me.numIN1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
		Me.numIN1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
		Me.numIN1.Name = "numIN1"
		Me.numIN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblCrossPointEx
		'
		resources.ApplyResources(Me.lblCrossPointEx, "lblCrossPointEx")
		Me.lblCrossPointEx.Name = "lblCrossPointEx"
		'
		'grdChannel
		'
		resources.ApplyResources(Me.grdChannel, "grdChannel")
		Me.grdChannel.AllowUserToAddRows = False
		Me.grdChannel.AllowUserToDeleteRows = False
		Me.grdChannel.AllowUserToResizeColumns = False
		Me.grdChannel.AllowUserToResizeRows = False
		DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.grdChannel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
		DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.grdChannel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
		Me.grdChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.grdChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
		DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.grdChannel.DefaultCellStyle = DataGridViewCellStyle20
		Me.grdChannel.MultiSelect = False
		Me.grdChannel.Name = "grdChannel"
		Me.grdChannel.ReadOnly = True
		Me.grdChannel.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.grdChannel.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
		Me.grdChannel.RowHeadersVisible = False
		Me.grdChannel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.ControlText
		Me.grdChannel.RowsDefaultCellStyle = DataGridViewCellStyle19
		Me.grdChannel.RowTemplate.Height = 21
		Me.grdChannel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.grdChannel.TabStop = False
		'
		'Column1
		'
		Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Column1.DefaultCellStyle = DataGridViewCellStyle22
		Me.Column1.FillWeight = 150.0!
		resources.ApplyResources(Me.Column1, "Column1")
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column2
		'
		DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column2.DefaultCellStyle = DataGridViewCellStyle23
		resources.ApplyResources(Me.Column2, "Column2")
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = True
		Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column3
		'
		DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column3.DefaultCellStyle = DataGridViewCellStyle24
		resources.ApplyResources(Me.Column3, "Column3")
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column4
		'
		DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Column4.DefaultCellStyle = DataGridViewCellStyle25
		resources.ApplyResources(Me.Column4, "Column4")
		Me.Column4.Name = "Column4"
		Me.Column4.ReadOnly = True
		Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column5
		'
		DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column5.DefaultCellStyle = DataGridViewCellStyle26
		resources.ApplyResources(Me.Column5, "Column5")
		Me.Column5.Name = "Column5"
		Me.Column5.ReadOnly = True
		Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column6
		'
		DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column6.DefaultCellStyle = DataGridViewCellStyle27
		resources.ApplyResources(Me.Column6, "Column6")
		Me.Column6.Name = "Column6"
		Me.Column6.ReadOnly = True
		Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column7
		'
		DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Column7.DefaultCellStyle = DataGridViewCellStyle28
		resources.ApplyResources(Me.Column7, "Column7")
		Me.Column7.Name = "Column7"
		Me.Column7.ReadOnly = True
		Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column8
		'
		DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column8.DefaultCellStyle = DataGridViewCellStyle29
		resources.ApplyResources(Me.Column8, "Column8")
		Me.Column8.Name = "Column8"
		Me.Column8.ReadOnly = True
		Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column9
		'
		DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column9.DefaultCellStyle = DataGridViewCellStyle30
		resources.ApplyResources(Me.Column9, "Column9")
		Me.Column9.Name = "Column9"
		Me.Column9.ReadOnly = True
		Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column10
		'
		DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Column10.DefaultCellStyle = DataGridViewCellStyle31
		resources.ApplyResources(Me.Column10, "Column10")
		Me.Column10.Name = "Column10"
		Me.Column10.ReadOnly = True
		Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column11
		'
		DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column11.DefaultCellStyle = DataGridViewCellStyle32
		resources.ApplyResources(Me.Column11, "Column11")
		Me.Column11.Name = "Column11"
		Me.Column11.ReadOnly = True
		Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column12
		'
		DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.Column12.DefaultCellStyle = DataGridViewCellStyle33
		resources.ApplyResources(Me.Column12, "Column12")
		Me.Column12.Name = "Column12"
		Me.Column12.ReadOnly = True
		Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'frmPresetMemoryEdit
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.grdChannel)
		Me.Controls.Add(Me.lblCrossPointEx)
		Me.Controls.Add(Me.grpAll)
		Me.Controls.Add(Me.TableLayoutPanel2)
		Me.Name = "frmPresetMemoryEdit"
		Me.ShowInTaskbar = False
		Me.TableLayoutPanel2.ResumeLayout(False)
		Me.pnlName.ResumeLayout(False)
		Me.pnlName.PerformLayout()
		Me.grpAll.ResumeLayout(False)
		Me.grpSwitchingMode.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.numIN1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents btnFOK As System.Windows.Forms.Button
	Friend WithEvents btnApply As System.Windows.Forms.Button
	Friend WithEvents btnFCancel As System.Windows.Forms.Button
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents chkCheck As System.Windows.Forms.CheckBox
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents txCh1Down As System.Windows.Forms.TextBox
	Friend WithEvents txCh1Up As System.Windows.Forms.TextBox
	Friend WithEvents pnlName As System.Windows.Forms.Panel
	Friend WithEvents grpAll As System.Windows.Forms.GroupBox
	Friend WithEvents grpSwitchingMode As System.Windows.Forms.GroupBox
	Friend WithEvents btnAudio As System.Windows.Forms.Button
	Friend WithEvents btnVideo As System.Windows.Forms.Button
	Friend WithEvents btnVA As System.Windows.Forms.Button
	Friend WithEvents lblSwitchingMode As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents btnSend1 As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents numOUT1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents numIN1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblCrossPointEx As System.Windows.Forms.Label
	Friend WithEvents lblOUT As System.Windows.Forms.Label
	Friend WithEvents lblIN As System.Windows.Forms.Label
	Friend WithEvents grdChannel As System.Windows.Forms.DataGridView
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

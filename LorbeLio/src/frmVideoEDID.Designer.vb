<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoEDID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEDID))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnEscape = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.grpEdid = New System.Windows.Forms.GroupBox()
        Me.numCh = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numCopyNo = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnEDIDCopy = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.grdEdid = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.キー項目コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.キー項目貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmBoard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EDIDData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmExt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpeakerCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmLinearPCM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmAC3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmAAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDolbyD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDTS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDTSHD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDolbyTrueHD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpEdid.SuspendLayout()
        CType(Me.numCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdEdid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        resources.ApplyResources(Me.btnCopy, "btnCopy")
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnEscape
        '
        resources.ApplyResources(Me.btnEscape, "btnEscape")
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.UseVisualStyleBackColor = True
        '
        'btnPaste
        '
        resources.ApplyResources(Me.btnPaste, "btnPaste")
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'grpEdid
        '
        resources.ApplyResources(Me.grpEdid, "grpEdid")
        Me.grpEdid.Controls.Add(Me.numCh)
        Me.grpEdid.Controls.Add(Me.Label4)
        Me.grpEdid.Controls.Add(Me.numCopyNo)
        Me.grpEdid.Controls.Add(Me.Label2)
        Me.grpEdid.Controls.Add(Me.btnEDIDCopy)
        Me.grpEdid.Name = "grpEdid"
        Me.grpEdid.TabStop = False
        '
        'numCh
        '
        resources.ApplyResources(Me.numCh, "numCh")
        Me.numCh.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCh.Name = "numCh"
        Me.numCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'numCopyNo
        '
        resources.ApplyResources(Me.numCopyNo, "numCopyNo")
        Me.numCopyNo.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numCopyNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCopyNo.Name = "numCopyNo"
        Me.numCopyNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnEDIDCopy
        '
        resources.ApplyResources(Me.btnEDIDCopy, "btnEDIDCopy")
        Me.btnEDIDCopy.Name = "btnEDIDCopy"
        Me.btnEDIDCopy.UseVisualStyleBackColor = True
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
        'btnEdit
        '
        resources.ApplyResources(Me.btnEdit, "btnEdit")
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'grdEdid
        '
        Me.grdEdid.AllowUserToAddRows = False
        Me.grdEdid.AllowUserToDeleteRows = False
        Me.grdEdid.AllowUserToResizeColumns = False
        Me.grdEdid.AllowUserToResizeRows = False
        resources.ApplyResources(Me.grdEdid, "grdEdid")
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEdid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdEdid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEdid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.clmBoard, Me.EDIDData, Me.clmExt, Me.Column2, Me.SpeakerCH, Me.Column3, Me.clmLinearPCM, Me.clmAC3, Me.clmAAC, Me.clmDolbyD, Me.clmDTS, Me.clmDTSHD, Me.clmDolbyTrueHD})
        Me.grdEdid.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdEdid.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdEdid.MultiSelect = False
        Me.grdEdid.Name = "grdEdid"
        Me.grdEdid.ReadOnly = True
        Me.grdEdid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEdid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdEdid.RowHeadersVisible = False
        Me.grdEdid.RowTemplate.Height = 21
        Me.grdEdid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.キー項目コピーToolStripMenuItem, Me.キー項目貼付ToolStripMenuItem, Me.ToolStripMenuItem1, Me.削除ToolStripMenuItem, Me.ToolStripMenuItem2, Me.編集ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'キー項目コピーToolStripMenuItem
        '
        resources.ApplyResources(Me.キー項目コピーToolStripMenuItem, "キー項目コピーToolStripMenuItem")
        Me.キー項目コピーToolStripMenuItem.Name = "キー項目コピーToolStripMenuItem"
        '
        'キー項目貼付ToolStripMenuItem
        '
        resources.ApplyResources(Me.キー項目貼付ToolStripMenuItem, "キー項目貼付ToolStripMenuItem")
        Me.キー項目貼付ToolStripMenuItem.Name = "キー項目貼付ToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        '削除ToolStripMenuItem
        '
        resources.ApplyResources(Me.削除ToolStripMenuItem, "削除ToolStripMenuItem")
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        '編集ToolStripMenuItem
        '
        resources.ApplyResources(Me.編集ToolStripMenuItem, "編集ToolStripMenuItem")
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Menu
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmBoard
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clmBoard.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.clmBoard, "clmBoard")
        Me.clmBoard.Name = "clmBoard"
        Me.clmBoard.ReadOnly = True
        Me.clmBoard.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmBoard.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EDIDData
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.EDIDData.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.EDIDData, "EDIDData")
        Me.EDIDData.Name = "EDIDData"
        Me.EDIDData.ReadOnly = True
        Me.EDIDData.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EDIDData.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmExt
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmExt.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.clmExt, "clmExt")
        Me.clmExt.Name = "clmExt"
        Me.clmExt.ReadOnly = True
        Me.clmExt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmExt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SpeakerCH
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SpeakerCH.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.SpeakerCH, "SpeakerCH")
        Me.SpeakerCH.Name = "SpeakerCH"
        Me.SpeakerCH.ReadOnly = True
        Me.SpeakerCH.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SpeakerCH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmLinearPCM
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmLinearPCM.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.clmLinearPCM, "clmLinearPCM")
        Me.clmLinearPCM.Name = "clmLinearPCM"
        Me.clmLinearPCM.ReadOnly = True
        Me.clmLinearPCM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmLinearPCM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmAC3
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmAC3.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.clmAC3, "clmAC3")
        Me.clmAC3.Name = "clmAC3"
        Me.clmAC3.ReadOnly = True
        Me.clmAC3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmAC3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmAAC
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmAAC.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.clmAAC, "clmAAC")
        Me.clmAAC.Name = "clmAAC"
        Me.clmAAC.ReadOnly = True
        Me.clmAAC.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmAAC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDolbyD
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmDolbyD.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.clmDolbyD, "clmDolbyD")
        Me.clmDolbyD.Name = "clmDolbyD"
        Me.clmDolbyD.ReadOnly = True
        Me.clmDolbyD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmDolbyD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDTS
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmDTS.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.clmDTS, "clmDTS")
        Me.clmDTS.Name = "clmDTS"
        Me.clmDTS.ReadOnly = True
        Me.clmDTS.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmDTS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDTSHD
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmDTSHD.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.clmDTSHD, "clmDTSHD")
        Me.clmDTSHD.Name = "clmDTSHD"
        Me.clmDTSHD.ReadOnly = True
        Me.clmDTSHD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmDTSHD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDolbyTrueHD
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clmDolbyTrueHD.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.clmDolbyTrueHD, "clmDolbyTrueHD")
        Me.clmDolbyTrueHD.Name = "clmDolbyTrueHD"
        Me.clmDolbyTrueHD.ReadOnly = True
        Me.clmDolbyTrueHD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clmDolbyTrueHD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmVideoEDID
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpEdid)
        Me.Controls.Add(Me.grdEdid)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnEscape)
        Me.Name = "frmVideoEDID"
        Me.grpEdid.ResumeLayout(False)
        CType(Me.numCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grdEdid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnDelete As Button
    Friend WithEvents btnCopy As Button
    Friend WithEvents btnEscape As Button
    Friend WithEvents btnPaste As Button
    Friend WithEvents grpEdid As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents numCopyNo As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents btnEDIDCopy As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents grdEdid As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents キー項目コピーToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents キー項目貼付ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents 編集ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents numCh As NumericUpDown
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents clmBoard As DataGridViewTextBoxColumn
    Friend WithEvents EDIDData As DataGridViewTextBoxColumn
    Friend WithEvents clmExt As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents SpeakerCH As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents clmLinearPCM As DataGridViewTextBoxColumn
    Friend WithEvents clmAC3 As DataGridViewTextBoxColumn
    Friend WithEvents clmAAC As DataGridViewTextBoxColumn
    Friend WithEvents clmDolbyD As DataGridViewTextBoxColumn
    Friend WithEvents clmDTS As DataGridViewTextBoxColumn
    Friend WithEvents clmDTSHD As DataGridViewTextBoxColumn
    Friend WithEvents clmDolbyTrueHD As DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputTiming
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grdOutput = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmBoard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmResolution = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmAspect = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmTestPattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmPosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmBackColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmFadeOutIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmHDCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmVideoWall = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.btnEscape = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdOutput
        '
        Me.grdOutput.Location = New System.Drawing.Point(12, 12)
        Me.grdOutput.Name = "grdOutput"
        Me.grdOutput.Size = New System.Drawing.Size(600, 360)
        Me.grdOutput.AllowUserToAddRows = False
        Me.grdOutput.AllowUserToDeleteRows = False
        Me.grdOutput.AllowUserToResizeRows = False
        Me.grdOutput.ReadOnly = True
        Me.grdOutput.RowHeadersVisible = False
        Me.grdOutput.MultiSelect = False
        Me.grdOutput.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOutput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOutput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.clmBoard, Me.clmResolution, Me.clmAspect, Me.clmTestPattern, Me.clmSize, Me.clmPosition, Me.clmBackColor, Me.clmFadeOutIn, Me.clmHDCP, Me.clmVideoWall})
        '
        'Column1
        '
        Me.Column1.HeaderText = "Out"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 40
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmBoard
        '
        Me.clmBoard.HeaderText = "Board"
        Me.clmBoard.Name = "clmBoard"
        Me.clmBoard.Width = 130
        Me.clmBoard.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmResolution
        '
        Me.clmResolution.HeaderText = "Resolution"
        Me.clmResolution.Name = "clmResolution"
        Me.clmResolution.Width = 120
        Me.clmResolution.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmAspect
        '
        Me.clmAspect.HeaderText = "Aspect"
        Me.clmAspect.Name = "clmAspect"
        Me.clmAspect.Width = 70
        Me.clmAspect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmTestPattern
        '
        Me.clmTestPattern.HeaderText = "Test pattern"
        Me.clmTestPattern.Name = "clmTestPattern"
        Me.clmTestPattern.Width = 70
        Me.clmTestPattern.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmSize
        '
        Me.clmSize.HeaderText = "Size"
        Me.clmSize.Name = "clmSize"
        Me.clmSize.Width = 110
        Me.clmSize.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmPosition
        '
        Me.clmPosition.HeaderText = "Position"
        Me.clmPosition.Name = "clmPosition"
        Me.clmPosition.Width = 100
        Me.clmPosition.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmBackColor
        '
        Me.clmBackColor.HeaderText = "Back color"
        Me.clmBackColor.Name = "clmBackColor"
        Me.clmBackColor.Width = 110
        Me.clmBackColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmFadeOutIn
        '
        Me.clmFadeOutIn.HeaderText = "Fade"
        Me.clmFadeOutIn.Name = "clmFadeOutIn"
        Me.clmFadeOutIn.Width = 50
        Me.clmFadeOutIn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmHDCP
        '
        Me.clmHDCP.HeaderText = "HDCP"
        Me.clmHDCP.Name = "clmHDCP"
        Me.clmHDCP.Width = 90
        Me.clmHDCP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmVideoWall
        '
        Me.clmVideoWall.HeaderText = "Video wall"
        Me.clmVideoWall.Name = "clmVideoWall"
        Me.clmVideoWall.Width = 80
        Me.clmVideoWall.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(12, 380)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(80, 25)
        Me.btnCopy.Text = "Copy"
        '
        'btnPaste
        '
        Me.btnPaste.Location = New System.Drawing.Point(98, 380)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(80, 25)
        Me.btnPaste.Text = "Paste"
        '
        'btnEscape
        '
        Me.btnEscape.Location = New System.Drawing.Point(184, 380)
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.Size = New System.Drawing.Size(80, 25)
        Me.btnEscape.Text = "Cancel copy"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(270, 380)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 25)
        Me.btnDelete.Text = "Reset"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(537, 380)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 25)
        Me.btnEdit.Text = "Edit"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(537, 410)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        '
        'frmVideoOutputTiming
        '
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(624, 446)
        Me.Text = "Video output timing"
        Me.Controls.Add(Me.grdOutput)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnEscape)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutputTiming"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdOutput As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmBoard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmResolution As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmAspect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmTestPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmPosition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmBackColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmFadeOutIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmHDCP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmVideoWall As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnEscape As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputTiming
    Inherits Form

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
        Me.grdOutput = New DataGridView()
        Me.Column1 = New DataGridViewTextBoxColumn()
        Me.clmBoard = New DataGridViewTextBoxColumn()
        Me.clmResolution = New DataGridViewTextBoxColumn()
        Me.clmAspect = New DataGridViewTextBoxColumn()
        Me.clmTestPattern = New DataGridViewTextBoxColumn()
        Me.clmSize = New DataGridViewTextBoxColumn()
        Me.clmPosition = New DataGridViewTextBoxColumn()
        Me.clmBackColor = New DataGridViewTextBoxColumn()
        Me.clmFadeOutIn = New DataGridViewTextBoxColumn()
        Me.clmHDCP = New DataGridViewTextBoxColumn()
        Me.clmVideoWall = New DataGridViewTextBoxColumn()
        Me.btnCopy = New Button()
        Me.btnPaste = New Button()
        Me.btnEscape = New Button()
        Me.btnDelete = New Button()
        Me.btnEdit = New Button()
        Me.OK_Button = New Button()
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.grdOutput.Location = New Point(12, 12)
        Me.grdOutput.Name = "grdOutput"
        Me.grdOutput.Size = New Size(600, 360)
        Me.grdOutput.AllowUserToAddRows = False
        Me.grdOutput.AllowUserToDeleteRows = False
        Me.grdOutput.AllowUserToResizeRows = False
        Me.grdOutput.ReadOnly = True
        Me.grdOutput.RowHeadersVisible = False
        Me.grdOutput.MultiSelect = False
        Me.grdOutput.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.grdOutput.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOutput.Columns.AddRange(New DataGridViewColumn() {Me.Column1, Me.clmBoard, Me.clmResolution, Me.clmAspect, Me.clmTestPattern, Me.clmSize, Me.clmPosition, Me.clmBackColor, Me.clmFadeOutIn, Me.clmHDCP, Me.clmVideoWall})
        Me.Column1.HeaderText = "Out"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 40
        Me.Column1.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmBoard.HeaderText = "Board"
        Me.clmBoard.Name = "clmBoard"
        Me.clmBoard.Width = 130
        Me.clmBoard.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmResolution.HeaderText = "Resolution"
        Me.clmResolution.Name = "clmResolution"
        Me.clmResolution.Width = 120
        Me.clmResolution.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmAspect.HeaderText = "Aspect"
        Me.clmAspect.Name = "clmAspect"
        Me.clmAspect.Width = 70
        Me.clmAspect.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmTestPattern.HeaderText = "Test pattern"
        Me.clmTestPattern.Name = "clmTestPattern"
        Me.clmTestPattern.Width = 70
        Me.clmTestPattern.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmSize.HeaderText = "Size"
        Me.clmSize.Name = "clmSize"
        Me.clmSize.Width = 110
        Me.clmSize.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmPosition.HeaderText = "Position"
        Me.clmPosition.Name = "clmPosition"
        Me.clmPosition.Width = 100
        Me.clmPosition.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmBackColor.HeaderText = "Back color"
        Me.clmBackColor.Name = "clmBackColor"
        Me.clmBackColor.Width = 110
        Me.clmBackColor.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmFadeOutIn.HeaderText = "Fade"
        Me.clmFadeOutIn.Name = "clmFadeOutIn"
        Me.clmFadeOutIn.Width = 50
        Me.clmFadeOutIn.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmHDCP.HeaderText = "HDCP"
        Me.clmHDCP.Name = "clmHDCP"
        Me.clmHDCP.Width = 90
        Me.clmHDCP.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmVideoWall.HeaderText = "Video wall"
        Me.clmVideoWall.Name = "clmVideoWall"
        Me.clmVideoWall.Width = 80
        Me.clmVideoWall.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.btnCopy.Location = New Point(12, 380)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New Size(80, 25)
        Me.btnCopy.Text = "Copy"
        Me.btnPaste.Location = New Point(98, 380)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New Size(80, 25)
        Me.btnPaste.Text = "Paste"
        Me.btnEscape.Location = New Point(184, 380)
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.Size = New Size(80, 25)
        Me.btnEscape.Text = "Cancel copy"
        Me.btnDelete.Location = New Point(270, 380)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New Size(80, 25)
        Me.btnDelete.Text = "Reset"
        Me.btnEdit.Location = New Point(537, 380)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New Size(75, 25)
        Me.btnEdit.Text = "Edit"
        Me.OK_Button.Location = New Point(537, 410)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New Size(75, 25)
        Me.OK_Button.Text = "OK"
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New Size(624, 446)
        Me.Text = "Video output timing"
        Me.Controls.Add(Me.grdOutput)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnEscape)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoOutputTiming"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdOutput As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents clmBoard As DataGridViewTextBoxColumn
    Friend WithEvents clmResolution As DataGridViewTextBoxColumn
    Friend WithEvents clmAspect As DataGridViewTextBoxColumn
    Friend WithEvents clmTestPattern As DataGridViewTextBoxColumn
    Friend WithEvents clmSize As DataGridViewTextBoxColumn
    Friend WithEvents clmPosition As DataGridViewTextBoxColumn
    Friend WithEvents clmBackColor As DataGridViewTextBoxColumn
    Friend WithEvents clmFadeOutIn As DataGridViewTextBoxColumn
    Friend WithEvents clmHDCP As DataGridViewTextBoxColumn
    Friend WithEvents clmVideoWall As DataGridViewTextBoxColumn
    Friend WithEvents btnCopy As Button
    Friend WithEvents btnPaste As Button
    Friend WithEvents btnEscape As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents OK_Button As Button
End Class

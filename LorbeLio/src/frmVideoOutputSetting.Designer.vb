<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputSetting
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
        Me.clmEqualizer = New DataGridViewTextBoxColumn()
        Me.clmFormat = New DataGridViewTextBoxColumn()
        Me.clmHDMI = New DataGridViewTextBoxColumn()
        Me.clmHotPlugMask = New DataGridViewTextBoxColumn()
        Me.clmDigitalAudio = New DataGridViewTextBoxColumn()
        Me.clmDeepColor = New DataGridViewTextBoxColumn()
        Me.clmMute = New DataGridViewTextBoxColumn()
        Me.clmLipSync = New DataGridViewTextBoxColumn()
        Me.clmEmbeddedAudio = New DataGridViewTextBoxColumn()
        Me.clmSyncOutput = New DataGridViewTextBoxColumn()
        Me.clmVideoOutput = New DataGridViewTextBoxColumn()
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
        Me.grdOutput.Columns.AddRange(New DataGridViewColumn() {Me.Column1, Me.clmBoard, Me.clmEqualizer, Me.clmFormat, Me.clmHDMI, Me.clmHotPlugMask, Me.clmDigitalAudio, Me.clmDeepColor, Me.clmMute, Me.clmLipSync, Me.clmEmbeddedAudio, Me.clmSyncOutput, Me.clmVideoOutput})
        Me.Column1.HeaderText = "Out"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 40
        Me.Column1.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmBoard.HeaderText = "Board"
        Me.clmBoard.Name = "clmBoard"
        Me.clmBoard.Width = 130
        Me.clmBoard.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmEqualizer.HeaderText = "Equalizer"
        Me.clmEqualizer.Name = "clmEqualizer"
        Me.clmEqualizer.Width = 70
        Me.clmEqualizer.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmFormat.HeaderText = "Signal format"
        Me.clmFormat.Name = "clmFormat"
        Me.clmFormat.Width = 90
        Me.clmFormat.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmHDMI.HeaderText = "HDMI mode"
        Me.clmHDMI.Name = "clmHDMI"
        Me.clmHDMI.Width = 110
        Me.clmHDMI.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmHotPlugMask.HeaderText = "Hot-plug mask"
        Me.clmHotPlugMask.Name = "clmHotPlugMask"
        Me.clmHotPlugMask.Width = 80
        Me.clmHotPlugMask.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmDigitalAudio.HeaderText = "Digital audio"
        Me.clmDigitalAudio.Name = "clmDigitalAudio"
        Me.clmDigitalAudio.Width = 80
        Me.clmDigitalAudio.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmDeepColor.HeaderText = "Deep color"
        Me.clmDeepColor.Name = "clmDeepColor"
        Me.clmDeepColor.Width = 70
        Me.clmDeepColor.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmMute.HeaderText = "Mute"
        Me.clmMute.Name = "clmMute"
        Me.clmMute.Width = 50
        Me.clmMute.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmLipSync.HeaderText = "Lip sync"
        Me.clmLipSync.Name = "clmLipSync"
        Me.clmLipSync.Width = 60
        Me.clmLipSync.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmEmbeddedAudio.HeaderText = "Embedded audio"
        Me.clmEmbeddedAudio.Name = "clmEmbeddedAudio"
        Me.clmEmbeddedAudio.Width = 80
        Me.clmEmbeddedAudio.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmSyncOutput.HeaderText = "Sync output"
        Me.clmSyncOutput.Name = "clmSyncOutput"
        Me.clmSyncOutput.Width = 70
        Me.clmSyncOutput.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.clmVideoOutput.HeaderText = "No-signal video"
        Me.clmVideoOutput.Name = "clmVideoOutput"
        Me.clmVideoOutput.Width = 80
        Me.clmVideoOutput.SortMode = DataGridViewColumnSortMode.NotSortable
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
        Me.Text = "Video output settings"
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
        Me.Name = "frmVideoOutputSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdOutput As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents clmBoard As DataGridViewTextBoxColumn
    Friend WithEvents clmEqualizer As DataGridViewTextBoxColumn
    Friend WithEvents clmFormat As DataGridViewTextBoxColumn
    Friend WithEvents clmHDMI As DataGridViewTextBoxColumn
    Friend WithEvents clmHotPlugMask As DataGridViewTextBoxColumn
    Friend WithEvents clmDigitalAudio As DataGridViewTextBoxColumn
    Friend WithEvents clmDeepColor As DataGridViewTextBoxColumn
    Friend WithEvents clmMute As DataGridViewTextBoxColumn
    Friend WithEvents clmLipSync As DataGridViewTextBoxColumn
    Friend WithEvents clmEmbeddedAudio As DataGridViewTextBoxColumn
    Friend WithEvents clmSyncOutput As DataGridViewTextBoxColumn
    Friend WithEvents clmVideoOutput As DataGridViewTextBoxColumn
    Friend WithEvents btnCopy As Button
    Friend WithEvents btnPaste As Button
    Friend WithEvents btnEscape As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents OK_Button As Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoOutputSetting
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
        Me.clmEqualizer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmHDMI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmHotPlugMask = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDigitalAudio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmDeepColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmMute = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmLipSync = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmEmbeddedAudio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmSyncOutput = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmVideoOutput = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.grdOutput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.clmBoard, Me.clmEqualizer, Me.clmFormat, Me.clmHDMI, Me.clmHotPlugMask, Me.clmDigitalAudio, Me.clmDeepColor, Me.clmMute, Me.clmLipSync, Me.clmEmbeddedAudio, Me.clmSyncOutput, Me.clmVideoOutput})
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
        'clmEqualizer
        '
        Me.clmEqualizer.HeaderText = "Equalizer"
        Me.clmEqualizer.Name = "clmEqualizer"
        Me.clmEqualizer.Width = 70
        Me.clmEqualizer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmFormat
        '
        Me.clmFormat.HeaderText = "Signal format"
        Me.clmFormat.Name = "clmFormat"
        Me.clmFormat.Width = 90
        Me.clmFormat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmHDMI
        '
        Me.clmHDMI.HeaderText = "HDMI mode"
        Me.clmHDMI.Name = "clmHDMI"
        Me.clmHDMI.Width = 110
        Me.clmHDMI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmHotPlugMask
        '
        Me.clmHotPlugMask.HeaderText = "Hot-plug mask"
        Me.clmHotPlugMask.Name = "clmHotPlugMask"
        Me.clmHotPlugMask.Width = 80
        Me.clmHotPlugMask.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDigitalAudio
        '
        Me.clmDigitalAudio.HeaderText = "Digital audio"
        Me.clmDigitalAudio.Name = "clmDigitalAudio"
        Me.clmDigitalAudio.Width = 80
        Me.clmDigitalAudio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmDeepColor
        '
        Me.clmDeepColor.HeaderText = "Deep color"
        Me.clmDeepColor.Name = "clmDeepColor"
        Me.clmDeepColor.Width = 70
        Me.clmDeepColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmMute
        '
        Me.clmMute.HeaderText = "Mute"
        Me.clmMute.Name = "clmMute"
        Me.clmMute.Width = 50
        Me.clmMute.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmLipSync
        '
        Me.clmLipSync.HeaderText = "Lip sync"
        Me.clmLipSync.Name = "clmLipSync"
        Me.clmLipSync.Width = 60
        Me.clmLipSync.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmEmbeddedAudio
        '
        Me.clmEmbeddedAudio.HeaderText = "Embedded audio"
        Me.clmEmbeddedAudio.Name = "clmEmbeddedAudio"
        Me.clmEmbeddedAudio.Width = 80
        Me.clmEmbeddedAudio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmSyncOutput
        '
        Me.clmSyncOutput.HeaderText = "Sync output"
        Me.clmSyncOutput.Name = "clmSyncOutput"
        Me.clmSyncOutput.Width = 70
        Me.clmSyncOutput.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmVideoOutput
        '
        Me.clmVideoOutput.HeaderText = "No-signal video"
        Me.clmVideoOutput.Name = "clmVideoOutput"
        Me.clmVideoOutput.Width = 80
        Me.clmVideoOutput.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'frmVideoOutputSetting
        '
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(624, 446)
        Me.Text = "Video output settings"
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
        Me.Name = "frmVideoOutputSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdOutput As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmBoard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmEqualizer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmFormat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmHDMI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmHotPlugMask As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmDigitalAudio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmDeepColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmMute As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmLipSync As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmEmbeddedAudio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmSyncOutput As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmVideoOutput As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnEscape As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class

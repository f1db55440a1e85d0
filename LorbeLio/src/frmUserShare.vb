Public Class frmUserShare

    Private Sub frmUserShare_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_SETTINGFILE) = False
    End Sub

    Private Sub frmUserShare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_SETTINGFILE) = True
        chkShare.Checked = stCommonSettingFlag
        txFileName.Text = stCommonAppDataFolder
        chkShare_CheckedChanged(sender, e)
    End Sub

    Private Sub chkShare_CheckedChanged(sender As Object, e As EventArgs) Handles chkShare.CheckedChanged
        txFileName.Enabled = chkShare.Checked
        btnFileOpen.Enabled = chkShare.Checked
    End Sub

    Private Sub btnFileOpen_Click(sender As Object, e As EventArgs) Handles btnFileOpen.Click
        ' A file that does not exist yet may be chosen: mLoadFileMe creates it from the current settings.
        Dim dlg As New SaveFileDialog()
        dlg.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        dlg.FilterIndex = 2
        dlg.OverwritePrompt = False
        dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txFileName.Text = dlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' Turning the share on reads the common file (created from the current settings when missing),
    ''' which may replace the connection settings, so gSetFlag(TASK_SETTINGFILE) asks the caller to reconnect.
    ''' An empty path or an unreadable file is refused and changes nothing.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If chkShare.Checked Then
            If txFileName.Text = "" OrElse mLoadFileMe(txFileName.Text) = False Then
                MsgBox(My.Resources.STR030, MsgBoxStyle.Critical)
                Exit Sub
            End If
            stCommonAppDataFolder = txFileName.Text
            gSetFlag(TASK_SETTINGFILE) = True
        End If
        stCommonSettingFlag = chkShare.Checked
        mSaveMe()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class

Imports System.IO

Public Class frmBackup

    ''' <summary>
    ''' Clears the task flag that Load sets, whenever the form is disposed.
    ''' </summary>
    Private Sub frmBackup_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_BACKUP) = False
    End Sub

    Private Sub frmBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_BACKUP) = True
        ' Default target until the dialog picks another; btnOK refuses only an empty name.
        txFileName.Text = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "backup.txt"
    End Sub

    Private Sub btnFileOpen_Click(sender As Object, e As EventArgs) Handles btnFileOpen.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        ' FilterIndex is one-based, so 2 preselects the txt filter.
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Cancel leaves the current name unchanged.
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txFileName.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Block 1 holds the unit's own data in one sector; blocks 2 to 4 one sector per input, output
    ''' and preset memory (GBDSecter). "@GDG,GBD,d,s" answers "@GDG,GBD,d,s,size,data", and the
    ''' reply without its "@" becomes a file line, so fields 2, 3 and 5 are what frmRestore sends
    ''' back with @SDG,SBM. Any reply that does not echo its command stops the backup.
    ''' </summary>
    Private Function MyBackup(pLines As List(Of String)) As Boolean
        Dim wSnd As String
        Dim wRcv As String
        MyBackup = False
        ' Sector counts per block, e.g. 16 inputs, 16 outputs and 32 presets give 1 + 16 + 16 + 32
        ' = 65 requests and progress steps.
        GBDSecter = {1, gInputChannelMax, gOutputChannelMax, gPresetMemoryMax}
        ProgressBar1.Maximum = GBDSecter.Sum()
        ProgressBar1.Value = ProgressBar1.Minimum
        pnl.Visible = True
        pnl.Refresh()
        For d As Integer = 1 To GBD_MAX
            For s As Integer = 1 To GBDSecter(d - 1)
                wSnd = "@GDG,GBD," & d & "," & s
                wRcv = mSendMessageBackup(wSnd)
                ' InStr returns 1 only when the reply starts with the command plus a comma; an
                ' empty or different reply returns False with pLines only partly filled.
                If InStr(wRcv, wSnd & ",") <> 1 Then Exit Function
                pLines.Add(Mid(wRcv, 2))
                lblInfo.Text = My.Resources.STR001
                ' Keeps Value from passing Maximum, which would throw.
                If ProgressBar1.Maximum > ProgressBar1.Value Then ProgressBar1.Value += 1
                pnl.Refresh()
                ' DoEvents keeps the window painting; the caller has disabled the form, so no
                ' second backup can start meanwhile.
                Application.DoEvents()
            Next
        Next
        MyBackup = True
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If txFileName.Text = "" Then
            MsgBox(My.Resources.STR030, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The form stays disabled through the blocking loop and is enabled again before the result
        ' is checked, on both paths.
        Me.Enabled = False
        Dim wLines As New List(Of String)
        Dim wOK As Boolean = MyBackup(wLines)
        pnl.Visible = False
        Me.Enabled = True
        ' On failure nothing is written, so an existing file keeps its contents.
        If wOK = False Then
            MsgBox(My.Resources.STR023, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Line 1 starts with the number of data lines, as mGetRestoreReadLineCount reads it.
        Try
            ' False overwrites any existing file; text is written in code page 932 (Shift-JIS)
            ' with CRLF line ends.
            Using sw As New StreamWriter(txFileName.Text, False, System.Text.Encoding.GetEncoding(932))
                sw.NewLine = vbCrLf
                ' Header holds count, machine name and version, e.g. 65 data lines give a line
                ' starting "65,".
                sw.WriteLine(wLines.Count & "," & stGIVMachineName & "," & stGIVMachineVersion)
                For Each wLine As String In wLines
                    sw.WriteLine(wLine)
                Next
            End Using
        Catch ex As Exception
            ' A write failure shows a message and keeps the form open for another path.
            Console.WriteLine("frmBackup " & ex.Message)
            MsgBox(My.Resources.IllegalValue, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes without writing anything.
        Me.Close()
    End Sub

End Class

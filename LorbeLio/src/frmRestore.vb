' Restores saved device settings from a text file. btnOK_Click confirms the action and checks the
' path, then LoadMe reads the file's lines into wMemory and MyRestore sends each line to the
' device. The two methods share wMemory and wMemoryCount, so LoadMe must succeed before MyRestore
' runs. MyRestore returns 0 after a full pass and -1 otherwise, and btnOK_Click re-enables the
' controls on every failure branch. gTaskFlag(TASK_RESTORE) is set when the form loads and cleared
' when it is disposed.
Imports System.IO

Public Class frmRestore
    Dim wIP As String

    Dim wSub As String
    ''' <summary>
    ''' Holds indices 0 to 2000, filled by LoadMe; MyRestore sends entries 1 to wMemoryCount-1.
    ''' </summary>
    Dim wMemory(2000) As String
    Dim wMemoryCount As Integer
    Dim wSoftVersion As String

    Private Function MyRestore() As Integer
        Dim i As Integer
        Dim wRcvData As String
        Dim wSndData As String
        Dim MyData(32) As String
        Dim wCh As String
        Dim wDevNo As String
        Dim wData As String
        Dim wFirst As Boolean = False
        MyRestore = 0 'Reset

        ' The result is set to -1 before any work, so every early Exit Function reports failure;
        ' only the end of a complete pass sets 0.
        MyRestore = -1
        Call mGetParamString("@XXX," & wMemory(0), MyData)
        ' At most wMemoryCount-1 steps are added in the loop, so the bar is filled to Maximum
        ' explicitly once the loop finishes.
        ProgressBar1.Maximum = wMemoryCount
        ProgressBar1.Value = ProgressBar1.Minimum
        pnl.Visible = True
        pnl.Refresh()

        If (mOpen()) Then
            For i = 1 To wMemoryCount - 1
                Call mGetParamString("@XXX," & wMemory(i), MyData)
                ' Indices 2, 3 and 5 of the parsed line become the device number, channel and data
                ' of the @SDG,SBM command.
                wDevNo = MyData(2)
                Dim PortSub As Integer = CInt(Val(MyData(2)))
                wCh = MyData(3)
                wData = MyData(5)
                If Not (PortSub = 1 And wFirst = True) Then

                    wSndData = "@SDG,SBM," & wDevNo & "," & wCh & "," & wData
                    wRcvData = mSendMessage(wSndData, True, 3000)

                    ' A line counts as applied only when the reply contains the whole command text
                    ' that was sent; any other reply closes the connection, hides the panel and
                    ' returns -1.
                    If (InStr(1, wRcvData, wSndData) <> 0) Then 'OK?
                        lblInfo.Text = My.Resources.STR001 '復元中...
                        lblInfo.Refresh()

                        ' This guard keeps Value from exceeding Maximum, which a ProgressBar
                        ' rejects.
                        If (ProgressBar1.Maximum > ProgressBar1.Value) Then
                            ProgressBar1.Value = ProgressBar1.Value + 1
                            ProgressBar1.Refresh()
                        End If
                    Else
                        Call mClose()
                        pnl.Visible = False
                        Exit Function
                    End If
                End If

                ' This lets the form repaint and process input during the blocking sends.
                Application.DoEvents()
            Next
            ' For this series an extra "@sdg,rbt" command is sent once after all lines, and its
            ' reply is not checked.
            If IsDALSAVEL2Series() Then
                Call mSendMessage("@sdg,rbt", False, 3000)
            End If
            Call mClose()
            ProgressBar1.Value = ProgressBar1.Maximum
            ProgressBar1.Refresh()
            pnl.Visible = False
            pnl.Refresh()
            MyRestore = 0
        End If
    End Function

    Private Function LoadMe(ByVal pFileName As String) As Boolean
        Dim i As Integer
        Dim MyStreamReader As StreamReader
        LoadMe = False

        ' Dir$ returns an empty string for a missing file, so LoadMe returns False in that case
        ' and also when the line count is zero.
        If Dir$(pFileName) <> "" Then
            ' The line count is taken first, and then exactly that many lines are read using code
            ' page 932 (Shift_JIS).
            wMemoryCount = mGetRestoreReadLineCount(pFileName)
            If (wMemoryCount = 0) Then Exit Function

            'Open File
            MyStreamReader = New StreamReader(pFileName, System.Text.Encoding.GetEncoding(932))
            For i = 0 To wMemoryCount - 1
                wMemory(i) = MyStreamReader.ReadLine
                Console.WriteLine("Restore " & Str(i + 1) & ":" & wMemory(i))
            Next
            'file close
            MyStreamReader.Close()

            LoadMe = True
            Exit Function
        End If
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmRestore_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This clears the flag set in frmRestore_Load.
        gTaskFlag(TASK_RESTORE) = False '0=ファイル処理中ではない
    End Sub

    Private Sub frmRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_RESTORE) = True 'flag for Off-Timer

        txFileName.Text = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "backup.txt"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileOpen.Click
        Dim OpenFileDialog1 As New OpenFileDialog() 'C2015.3.3 ADD

        OpenFileDialog1.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txFileName.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' In demo mode or after a timeout, the click does nothing and shows no message.
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        '復元は実行します。よろしいですか？
        If (MsgBox(My.Resources.STR107, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
            '「いいえ」が選択されたとき
            Exit Sub
        End If

        'パスが設定されていない場合(C2015.7.14)
        '「ファイルを発見できません。」
        If (txFileName.Text = "" AndAlso MsgBox(My.Resources.STR030, MsgBoxStyle.Critical) <> 0) _
        Then
            ' AndAlso shows the message only for an empty path, and MsgBox never returns 0, so the
            ' condition reduces to the emptiness test.
            Exit Sub
        End If

        'ファイルが見つからない場合(C2015.7.14)
        '「ファイルを発見できません。」
        If (Dir$(txFileName.Text) = "" AndAlso MsgBox(My.Resources.STR030, MsgBoxStyle.Critical) <> 0) _
        Then
            Exit Sub
        End If

        ' The input controls stay disabled until the restore ends, and each failure branch below
        ' re-enables all four of them.
        Me.Enabled = False
        btnOK.Enabled = False
        txFileName.Enabled = False
        btnFileOpen.Enabled = False

        If (LoadMe(txFileName.Text) = False) Then
            '「ファイルを発見できません。」
            MsgBox(My.Resources.STR030, MsgBoxStyle.Critical)
            btnOK.Enabled = True
            txFileName.Enabled = True
            btnFileOpen.Enabled = True
            Me.Enabled = True
            Exit Sub
        End If

        ' MyRestore re-reads wMemory, so it must run only after LoadMe has returned True.
        Select Case MyRestore()
            Case 0
                MsgBox(My.Resources.STR108, MsgBoxStyle.Information)
            Case -1
                '「通信エラーが発生しました。」
                MsgBox(My.Resources.STR023, MsgBoxStyle.Critical)
                btnOK.Enabled = True
                txFileName.Enabled = True
                btnFileOpen.Enabled = True
                pnl.Visible = False
                Me.Enabled = True
                Exit Sub
            Case -2
                'この機能はサポートされていません。
                MsgBox(My.Resources.STR158, MsgBoxStyle.Critical)
                btnOK.Enabled = True
                txFileName.Enabled = True
                btnFileOpen.Enabled = True
                pnl.Visible = False
                Me.Enabled = True
                Exit Sub
        End Select

        '終了 (Mono does not close a disabled dialog)
        Me.Enabled = True
        Me.Close()

    End Sub

End Class

' A dialog that loads and saves the two channel names and the memory name of one preset memory
' number. Loading sets a global task flag and fills the text boxes from stName and
' gPresetMemoryName. Changing the number reloads them. OK checks the name, asks for confirmation,
' then SendMe writes the channel names back, calls mSaveMe and sends an "@SPM" command. LoadFlag
' holds the handlers back until loading has finished, and disposing the form clears the task flag.
Imports System.Security.Permissions


Public Class frmSaveAllSettingsName
    ''' <summary>
    ''' 0 while the form is loading and 2 once it has loaded; the handlers exit early unless it is
    ''' 2.
    ''' </summary>
    Private LoadFlag As Integer


    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim ret As Boolean
        Dim ctl As Control = Me.ActiveControl
        Try
            If (Not ctl Is Nothing) Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)
                If ctl.[GetType]() Is GetType(Button) Then
                    ret = MyBase.ProcessDialogKey(keyData)
                    Return ret
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            If (keyData And Keys.KeyCode) = Keys.Enter _
            AndAlso (keyData And (Keys.Control Or Keys.Alt)) = Nothing Then
                ' Shift not held means forward; with no Shift, (keyData And Keys.Shift) is 0,
                ' which equals Nothing.
                ProcessTabKey(((keyData And Keys.Shift) = Nothing))
                ret = True
            Else
                ret = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
            Console.WriteLine("ProcessDialogKey !!! = " & ex.Message)
        End Try
        Return ret
    End Function


    Private Sub LoadName()
        Dim i As Integer
        Try
            i = Convert.ToInt32(numNo.Value)
            ' Channel names are stored in pairs from index 257, up name first; for memory 3 the
            ' names are at 261 and 262.
            txCh1Up.Text = stName(257 + (i - 1) * 2)
            txCh1Down.Text = stName(257 + (i - 1) * 2 + 1)

            ' Memory names use a zero-based index, so memory i is at i - 1.
            txName.Text = mMemoSpaceCute(gPresetMemoryName(i - 1))

        Catch ex As Exception
            Console.WriteLine("LoadName Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub frmSaveAllSettingsName_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            ' Pairs with the Load handler, which set this flag when the form opened.
            gTaskFlag(eTaskFlag.SaveAllSettings) = False
        Catch ex As Exception
            Console.WriteLine("frmSaveAllSettingsName Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub frmSaveAllSettingsName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadFlag = 0


            gTaskFlag(eTaskFlag.SaveAllSettings) = True
            ' Set while LoadFlag is still 0, so a value change caused by the new maximum does not
            ' reach LoadName through numNo_ValueChanged.
            numNo.Maximum = gPresetMemoryMax
            LoadName()

            LoadFlag = 2
        Catch ex As Exception
            Console.WriteLine("frmSaveAllSettingsName Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Function SendMe() As Boolean
        Dim response As String
        Dim s As String

        SendMe = False
        Try
            ' A nonzero result rejects the name before anything is written.
            If (Chk_HanZenString(txName.Text, 1) <> 0) Then
                MsgBox(My.Resources.STR004, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
                txName.Select()
                Exit Function
            End If

            ' Uses the same slot formula as LoadName, so the names return to the slots they were
            ' read from.
            stName(257 + (numNo.Value - 1) * 2) = txCh1Up.Text
            stName(257 + (numNo.Value - 1) * 2 + 1) = txCh1Down.Text
            ' Runs before the command is sent, so it is not undone if the send then fails.
            mSaveMe()


            'メモリーナンバーの名前を変える
            If Len(txName.Text) <> 0 Then
                ' For memory 2 named ABC this builds "@SPM,2,ABC"; an empty name sends only
                ' "@SPM,2".
                s = "@SPM," & numNo.Value & "," & txName.Text
            Else
                s = "@SPM," & numNo.Value
            End If
            response = mSendMessage(s, True, 3000)
            ' An empty reply counts as failure.
            If response = "" Then
                MsgBox(My.Resources.STR003, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
                Exit Function
            End If
            ' Reached only after a non-empty reply; an exception leaves the result False.
            SendMe = True

        Catch ex As Exception
            Console.WriteLine("SendMe Error !!! = " & ex.Message)
        End Try
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        Try
            If LoadFlag <> 2 Then Exit Sub

            Me.Close()


        Catch ex As Exception
            Console.WriteLine("btnCancel_Click Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs)
        Try
            If LoadFlag <> 2 Then Exit Sub

            If SendMe() = False Then

            End If
        Catch ex As Exception
            Console.WriteLine("btnApply_Click Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub numNo_Enter(sender As Object, e As EventArgs) Handles numNo.Enter
        Try
            MyControlSelect_Enter()
        Catch ex As Exception
            Console.WriteLine("numNo_Enter Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub txName_Enter(sender As Object, e As EventArgs) Handles txName.Enter
        Try
            MyControlSelect_Enter()
        Catch ex As Exception
            Console.WriteLine("txName_Enter Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub MyControlSelect_Enter()
        Try
            ' Skips selection for Enter events raised while the form is still loading.
            If LoadFlag <> 2 Then Exit Sub

            ' Expects a TextBox, or an active control whose second child is a TextBox, as inside the
            ' NumericUpDown.
            Dim txb As TextBox = If(TypeOf Me.ActiveControl Is TextBox, CType(Me.ActiveControl, TextBox), CType(Me.ActiveControl.Controls(1), TextBox))
            txb.SelectAll()

        Catch ex As Exception
            Console.WriteLine("MyControlSelect Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Demo mode and the timeout flag make OK do nothing, with no message.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        If (Chk_HanZenString(txName.Text, 1) <> 0) Then
            MsgBox(My.Resources.STR004, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle))
            txName.Select()
            Exit Sub
        End If

        ' The title shows the memory number, and Cancel aborts before anything is written.
        If MsgBox(My.Resources.STR037, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, My.Resources.STR_PRESET_MEMORY & " " & numNo.Value) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        If SendMe() = False Then
            Exit Sub
        End If
        MsgBox(My.Resources.STR038, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, My.Resources.STR_PRESET_MEMORY & " " & numNo.Value)

        ' Closes only after a successful send; on failure the form stays open so the user can try
        ' again.
        Me.Close()

        Exit Sub
    End Sub

    Private Sub numNo_LostFocus(sender As Object, e As EventArgs) Handles numNo.LostFocus
        Try
            mNumericUpDownLostFocus(numNo)
        Catch ex As Exception
            Console.WriteLine("numNo_LostFocus Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub numNo_ValueChanged(sender As Object, e As EventArgs) Handles numNo.ValueChanged
        Try
            ' Blocks reloading while Load is still setting up numNo.
            If LoadFlag <> 2 Then Exit Sub

            LoadName()
        Catch ex As Exception
            Console.WriteLine("numNo_ValueChanged Error !!! = " & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Closes even before loading has finished, because there is no LoadFlag check here.
        Me.Close()

        Exit Sub
    End Sub
End Class
